Partial Class frmHome
    Inherits System.Windows.Forms.Form

#Region "Generated Code for Form Layout/Design"

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHome))
        Me.btnMinimize = New System.Windows.Forms.Button()
        Me.lblAppTitle = New System.Windows.Forms.Label()
        Me.pnlDITAOTInstaller = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtDitavalDef = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grpDITAOTUpdates = New System.Windows.Forms.GroupBox()
        Me.txtInstruction = New System.Windows.Forms.TextBox()
        Me.picImportantBlue = New System.Windows.Forms.PictureBox()
        Me.lblNoDITAOTFound = New System.Windows.Forms.Label()
        Me.picCoffee = New System.Windows.Forms.PictureBox()
        Me.btnCheckforDITAOTUpdate = New System.Windows.Forms.Button()
        Me.btnDownloadDITAOT = New System.Windows.Forms.Button()
        Me.txtNewDITAOTVersion = New System.Windows.Forms.TextBox()
        Me.lblCurrentDITAVersion = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LinkLabelCopy = New System.Windows.Forms.LinkLabel()
        Me.pnlHome = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.wbHome = New System.Windows.Forms.WebBrowser()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.btnContentCrawler = New System.Windows.Forms.Button()
        Me.pnlVasontPrep = New System.Windows.Forms.Panel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.lblSelectFileLocation = New System.Windows.Forms.Label()
        Me.txtLocationOfConvertFiles = New System.Windows.Forms.TextBox()
        Me.lblPleaseWait = New System.Windows.Forms.Label()
        Me.picWaitLoader = New System.Windows.Forms.PictureBox()
        Me.btnSelectConvertFileLocation = New System.Windows.Forms.Button()
        Me.cbSaveAsDefaultLocation = New System.Windows.Forms.CheckBox()
        Me.btnBeginConversion = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtConvertDesc = New System.Windows.Forms.TextBox()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LinkLabelLoad = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.pnlDitavalCreator = New System.Windows.Forms.Panel()
        Me.pnlExtensionMissing = New System.Windows.Forms.Panel()
        Me.btnExtensionMissingOK = New System.Windows.Forms.Button()
        Me.cbAddExtensionAutomatically = New System.Windows.Forms.CheckBox()
        Me.txtWhoaDescription = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnRemoveAll = New System.Windows.Forms.Button()
        Me.lvFilters = New System.Windows.Forms.ListView()
        Me.btnRemoveFilter = New System.Windows.Forms.Button()
        Me.btnAddFilter = New System.Windows.Forms.Button()
        Me.gbOpenDitaval = New System.Windows.Forms.GroupBox()
        Me.rbShowInExplorer = New System.Windows.Forms.RadioButton()
        Me.rbOpenApplication = New System.Windows.Forms.RadioButton()
        Me.btnOpenDitaval = New System.Windows.Forms.Button()
        Me.btnCreateDitaval = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cbSaveAsDefaultDVLoc = New System.Windows.Forms.CheckBox()
        Me.btnDitavalLocation = New System.Windows.Forms.Button()
        Me.txtDitavalName = New System.Windows.Forms.TextBox()
        Me.btnRunDitavalWizard = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.btnDITAOTInstaller = New System.Windows.Forms.Button()
        Me.btnContentConvert = New System.Windows.Forms.Button()
        Me.btnDITAVALCreator = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StripStatusVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblSettings = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblHelp = New System.Windows.Forms.Label()
        Me.picHelp = New System.Windows.Forms.PictureBox()
        Me.picSettingsIcon = New System.Windows.Forms.PictureBox()
        Me.picButtonbar = New System.Windows.Forms.PictureBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlInfo = New System.Windows.Forms.Panel()
        Me.lblInfoDesc = New System.Windows.Forms.Label()
        Me.lblInfoHeading = New System.Windows.Forms.Label()
        Me.picGreenIcon = New System.Windows.Forms.PictureBox()
        Me.btnGoDitaval = New System.Windows.Forms.Button()
        Me.picTALLENEXLogo = New System.Windows.Forms.PictureBox()
        Me.lblWK = New System.Windows.Forms.Label()
        Me.lblFS = New System.Windows.Forms.Label()
        Me.btnGoDITAOT = New System.Windows.Forms.Button()
        Me.btnGoContentPrep = New System.Windows.Forms.Button()
        Me.pnlSidebarConvert = New System.Windows.Forms.Panel()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel13 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.LinkLabelStepsForContentPrep = New System.Windows.Forms.LinkLabel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.pnlSidebarDITAOT = New System.Windows.Forms.Panel()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.lnkDITAOTReleaseNotes = New System.Windows.Forms.LinkLabel()
        Me.pnlSidebarDitaval = New System.Windows.Forms.Panel()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.pnlSidebarHome = New System.Windows.Forms.Panel()
        Me.grpUpdates = New System.Windows.Forms.GroupBox()
        Me.lnkHelpUpdates = New System.Windows.Forms.LinkLabel()
        Me.wbCheckUpdate = New System.Windows.Forms.WebBrowser()
        Me.lblProgressPercent = New System.Windows.Forms.Label()
        Me.lblCheckingForUpdate = New System.Windows.Forms.Label()
        Me.pbUpToDate = New System.Windows.Forms.PictureBox()
        Me.btnCheckForUpdate = New System.Windows.Forms.Button()
        Me.progbarCheckUpdate = New System.Windows.Forms.ProgressBar()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.pnlDITAToolsUpdate = New System.Windows.Forms.Panel()
        Me.btnOpenDlownloadLocation = New System.Windows.Forms.Button()
        Me.lblDownloading = New System.Windows.Forms.Label()
        Me.lblWouldYouLikeToUpdateDesc = New System.Windows.Forms.Label()
        Me.lblNewVersion = New System.Windows.Forms.Label()
        Me.lblWouldYouLikeToUpdate = New System.Windows.Forms.Label()
        Me.lblVersionAvailable = New System.Windows.Forms.Label()
        Me.lblLatestVersion = New System.Windows.Forms.Label()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.pnlSidebarDITAToolsUpdate = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.pnlContentPrepInfo = New System.Windows.Forms.Panel()
        Me.lblDone = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlReleaseNotes = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.picSelectionIndicator = New System.Windows.Forms.PictureBox()
        Me.btnPublishingAssistant = New System.Windows.Forms.Button()
        Me.pnlPubAssist = New System.Windows.Forms.Panel()
        Me.lblPublishProgress = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.chkZipOutput = New System.Windows.Forms.CheckBox()
        Me.btnProfileUpdate1 = New System.Windows.Forms.Button()
        Me.chkCleanOutput = New System.Windows.Forms.CheckBox()
        Me.btnDeleteAllProfiles = New System.Windows.Forms.Button()
        Me.btnProfilesFileLoc = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.btnExploreProd = New System.Windows.Forms.Button()
        Me.btnExploreStaging = New System.Windows.Forms.Button()
        Me.chkProduction = New System.Windows.Forms.CheckBox()
        Me.chkStaging = New System.Windows.Forms.CheckBox()
        Me.txtProfileStagingLoc1 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtProfilePubLoc1 = New System.Windows.Forms.TextBox()
        Me.txtProfileSource1 = New System.Windows.Forms.TextBox()
        Me.txtProfileName1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lstProfiles = New System.Windows.Forms.ListView()
        Me.btnProfileGo = New System.Windows.Forms.Button()
        Me.btnAddProfile1 = New System.Windows.Forms.Button()
        Me.btnDelSelProfile = New System.Windows.Forms.Button()
        Me.pnlSidebarPubAssist = New System.Windows.Forms.Panel()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel14 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel12 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.pnlAddEditProfile = New System.Windows.Forms.Panel()
        Me.btnProfileCancel = New System.Windows.Forms.Button()
        Me.btnProfileBrowseStaging = New System.Windows.Forms.Button()
        Me.txtProfileStagingLoc = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnProfileBrowsePubLoc2 = New System.Windows.Forms.Button()
        Me.txtProfilePubLoc = New System.Windows.Forms.TextBox()
        Me.btnProfileBrowseSource2 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtProfileSource = New System.Windows.Forms.TextBox()
        Me.btnAddEditProfile = New System.Windows.Forms.Button()
        Me.txtProfileName = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.pnlDITAOTInstaller.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grpDITAOTUpdates.SuspendLayout()
        CType(Me.picImportantBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCoffee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHome.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlVasontPrep.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.picWaitLoader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDitavalCreator.SuspendLayout()
        Me.pnlExtensionMissing.SuspendLayout()
        Me.gbOpenDitaval.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSettingsIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picButtonbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInfo.SuspendLayout()
        CType(Me.picGreenIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTALLENEXLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSidebarConvert.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSidebarDITAOT.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSidebarDitaval.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSidebarHome.SuspendLayout()
        Me.grpUpdates.SuspendLayout()
        CType(Me.pbUpToDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDITAToolsUpdate.SuspendLayout()
        Me.pnlSidebarDITAToolsUpdate.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlContentPrepInfo.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlReleaseNotes.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSelectionIndicator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPubAssist.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.pnlSidebarPubAssist.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAddEditProfile.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnMinimize
        '
        Me.btnMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimize.Location = New System.Drawing.Point(257, 15)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(26, 20)
        Me.btnMinimize.TabIndex = 3
        Me.btnMinimize.UseVisualStyleBackColor = True
        '
        'lblAppTitle
        '
        Me.lblAppTitle.AutoSize = True
        Me.lblAppTitle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppTitle.Location = New System.Drawing.Point(130, 55)
        Me.lblAppTitle.Name = "lblAppTitle"
        Me.lblAppTitle.Size = New System.Drawing.Size(114, 15)
        Me.lblAppTitle.TabIndex = 6
        Me.lblAppTitle.Text = "SelvoTix DITA Tools"
        '
        'pnlDITAOTInstaller
        '
        Me.pnlDITAOTInstaller.Controls.Add(Me.GroupBox3)
        Me.pnlDITAOTInstaller.Controls.Add(Me.Label2)
        Me.pnlDITAOTInstaller.Controls.Add(Me.grpDITAOTUpdates)
        Me.pnlDITAOTInstaller.Location = New System.Drawing.Point(873, 324)
        Me.pnlDITAOTInstaller.Name = "pnlDITAOTInstaller"
        Me.pnlDITAOTInstaller.Size = New System.Drawing.Size(567, 347)
        Me.pnlDITAOTInstaller.TabIndex = 11
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtDitavalDef)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(16, 75)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(526, 85)
        Me.GroupBox3.TabIndex = 55
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "What is a DITA-OT-TALLENEX?"
        '
        'txtDitavalDef
        '
        Me.txtDitavalDef.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDitavalDef.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDitavalDef.Location = New System.Drawing.Point(6, 24)
        Me.txtDitavalDef.Multiline = True
        Me.txtDitavalDef.Name = "txtDitavalDef"
        Me.txtDitavalDef.Size = New System.Drawing.Size(488, 51)
        Me.txtDitavalDef.TabIndex = 54
        Me.txtDitavalDef.Text = "DITA-OT-TALLENEX is the standard DITA-OT distribution with TALLENEX customizations. The cu" &
            "stom code and images included in the executable installer ensure your documentati" &
            "on conforms with TALLENEX standards."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(419, 51)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "The DITA-OT Installer is an executable file that you can run on your PC " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to install the latest version of t" &
            "he files that allow you to publish your" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DITA content to WebHelp and PDF."
        '
        'grpDITAOTUpdates
        '
        Me.grpDITAOTUpdates.Controls.Add(Me.txtInstruction)
        Me.grpDITAOTUpdates.Controls.Add(Me.picImportantBlue)
        Me.grpDITAOTUpdates.Controls.Add(Me.lblNoDITAOTFound)
        Me.grpDITAOTUpdates.Controls.Add(Me.picCoffee)
        Me.grpDITAOTUpdates.Controls.Add(Me.btnCheckforDITAOTUpdate)
        Me.grpDITAOTUpdates.Controls.Add(Me.btnDownloadDITAOT)
        Me.grpDITAOTUpdates.Controls.Add(Me.txtNewDITAOTVersion)
        Me.grpDITAOTUpdates.Controls.Add(Me.lblCurrentDITAVersion)
        Me.grpDITAOTUpdates.Location = New System.Drawing.Point(16, 166)
        Me.grpDITAOTUpdates.Name = "grpDITAOTUpdates"
        Me.grpDITAOTUpdates.Size = New System.Drawing.Size(526, 178)
        Me.grpDITAOTUpdates.TabIndex = 32
        Me.grpDITAOTUpdates.TabStop = False
        Me.grpDITAOTUpdates.Text = "Updates"
        '
        'txtInstruction
        '
        Me.txtInstruction.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtInstruction.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInstruction.Location = New System.Drawing.Point(79, 120)
        Me.txtInstruction.Multiline = True
        Me.txtInstruction.Name = "txtInstruction"
        Me.txtInstruction.Size = New System.Drawing.Size(297, 51)
        Me.txtInstruction.TabIndex = 7
        Me.txtInstruction.Text = "This will open a browser window/tab and prompt you for a download location. Once " &
            "downloaded, simply double-click to run."
        '
        'picImportantBlue
        '
        Me.picImportantBlue.Location = New System.Drawing.Point(19, 75)
        Me.picImportantBlue.Name = "picImportantBlue"
        Me.picImportantBlue.Size = New System.Drawing.Size(64, 64)
        Me.picImportantBlue.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picImportantBlue.TabIndex = 6
        Me.picImportantBlue.TabStop = False
        '
        'lblNoDITAOTFound
        '
        Me.lblNoDITAOTFound.AutoSize = True
        Me.lblNoDITAOTFound.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoDITAOTFound.Location = New System.Drawing.Point(89, 81)
        Me.lblNoDITAOTFound.Name = "lblNoDITAOTFound"
        Me.lblNoDITAOTFound.Size = New System.Drawing.Size(128, 17)
        Me.lblNoDITAOTFound.TabIndex = 5
        Me.lblNoDITAOTFound.Text = "lblNoDITAOTFound"
        '
        'picCoffee
        '
        Me.picCoffee.Image = My.Resources.Resources.coffee
        Me.picCoffee.Location = New System.Drawing.Point(354, 81)
        Me.picCoffee.Name = "picCoffee"
        Me.picCoffee.Size = New System.Drawing.Size(96, 90)
        Me.picCoffee.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCoffee.TabIndex = 4
        Me.picCoffee.TabStop = False
        '
        'btnCheckforDITAOTUpdate
        '
        Me.btnCheckforDITAOTUpdate.BackgroundImage = My.Resources.Resources.GoButtonBG
        Me.btnCheckforDITAOTUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCheckforDITAOTUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCheckforDITAOTUpdate.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCheckforDITAOTUpdate.ForeColor = System.Drawing.Color.White
        Me.btnCheckforDITAOTUpdate.Location = New System.Drawing.Point(411, 113)
        Me.btnCheckforDITAOTUpdate.Name = "btnCheckforDITAOTUpdate"
        Me.btnCheckforDITAOTUpdate.Size = New System.Drawing.Size(190, 68)
        Me.btnCheckforDITAOTUpdate.TabIndex = 0
        Me.btnCheckforDITAOTUpdate.Text = "Check for DITA-OT-TALLENEX Update"
        Me.btnCheckforDITAOTUpdate.UseVisualStyleBackColor = True
        '
        'btnDownloadDITAOT
        '
        Me.btnDownloadDITAOT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDownloadDITAOT.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadDITAOT.Location = New System.Drawing.Point(379, 75)
        Me.btnDownloadDITAOT.Name = "btnDownloadDITAOT"
        Me.btnDownloadDITAOT.Size = New System.Drawing.Size(115, 35)
        Me.btnDownloadDITAOT.TabIndex = 3
        Me.btnDownloadDITAOT.Text = "Download"
        Me.btnDownloadDITAOT.UseVisualStyleBackColor = True
        '
        'txtNewDITAOTVersion
        '
        Me.txtNewDITAOTVersion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNewDITAOTVersion.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewDITAOTVersion.Location = New System.Drawing.Point(62, 67)
        Me.txtNewDITAOTVersion.Multiline = True
        Me.txtNewDITAOTVersion.Name = "txtNewDITAOTVersion"
        Me.txtNewDITAOTVersion.Size = New System.Drawing.Size(388, 72)
        Me.txtNewDITAOTVersion.TabIndex = 2
        '
        'lblCurrentDITAVersion
        '
        Me.lblCurrentDITAVersion.AutoSize = True
        Me.lblCurrentDITAVersion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentDITAVersion.Location = New System.Drawing.Point(16, 27)
        Me.lblCurrentDITAVersion.Name = "lblCurrentDITAVersion"
        Me.lblCurrentDITAVersion.Size = New System.Drawing.Size(133, 17)
        Me.lblCurrentDITAVersion.TabIndex = 1
        Me.lblCurrentDITAVersion.Text = "Your current version: "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LinkLabel6)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.PictureBox4)
        Me.GroupBox2.Controls.Add(Me.LinkLabelCopy)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(10, 90)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(220, 161)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Learn More"
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel6.Location = New System.Drawing.Point(125, 131)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(88, 19)
        Me.LinkLabel6.TabIndex = 56
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "Learn more..."
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(6, 61)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(206, 88)
        Me.TextBox2.TabIndex = 55
        Me.TextBox2.Text = resources.GetString("TextBox2.Text")
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(23, 25)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox4.TabIndex = 2
        Me.PictureBox4.TabStop = False
        '
        'LinkLabelCopy
        '
        Me.LinkLabelCopy.AutoSize = True
        Me.LinkLabelCopy.Location = New System.Drawing.Point(43, 22)
        Me.LinkLabelCopy.Name = "LinkLabelCopy"
        Me.LinkLabelCopy.Size = New System.Drawing.Size(122, 17)
        Me.LinkLabelCopy.TabIndex = 0
        Me.LinkLabelCopy.TabStop = True
        Me.LinkLabelCopy.Text = "Setting Up DITA-OT"
        '
        'pnlHome
        '
        Me.pnlHome.Controls.Add(Me.Label3)
        Me.pnlHome.Controls.Add(Me.Label18)
        Me.pnlHome.Controls.Add(Me.PictureBox15)
        Me.pnlHome.Controls.Add(Me.wbHome)
        Me.pnlHome.Controls.Add(Me.Label9)
        Me.pnlHome.Controls.Add(Me.Label10)
        Me.pnlHome.Controls.Add(Me.Label7)
        Me.pnlHome.Controls.Add(Me.Label8)
        Me.pnlHome.Controls.Add(Me.Label6)
        Me.pnlHome.Controls.Add(Me.Label5)
        Me.pnlHome.Controls.Add(Me.PictureBox7)
        Me.pnlHome.Controls.Add(Me.PictureBox6)
        Me.pnlHome.Controls.Add(Me.PictureBox5)
        Me.pnlHome.Location = New System.Drawing.Point(48, 455)
        Me.pnlHome.Name = "pnlHome"
        Me.pnlHome.Size = New System.Drawing.Size(567, 347)
        Me.pnlHome.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(96, 231)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(344, 19)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "Easily publish your content to the SelvoTix Help Server!"
        Me.Label3.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(96, 212)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(140, 19)
        Me.Label18.TabIndex = 60
        Me.Label18.Text = "Publishing Assistant"
        Me.Label18.Visible = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.White
        Me.PictureBox15.Location = New System.Drawing.Point(22, 212)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox15.TabIndex = 59
        Me.PictureBox15.TabStop = False
        Me.PictureBox15.Visible = False
        '
        'wbHome
        '
        Me.wbHome.AllowNavigation = False
        Me.wbHome.AllowWebBrowserDrop = False
        Me.wbHome.IsWebBrowserContextMenuEnabled = False
        Me.wbHome.Location = New System.Drawing.Point(42, 275)
        Me.wbHome.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbHome.Name = "wbHome"
        Me.wbHome.Size = New System.Drawing.Size(489, 52)
        Me.wbHome.TabIndex = 58
        Me.wbHome.Url = New System.Uri("http://documentation.solritiakluwerfs.example/Help/SelvoTix_Tools/RalleVan/release/Rel" &
        "easeNotes.html", System.UriKind.Absolute)
        Me.wbHome.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(96, 171)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(446, 19)
        Me.Label9.TabIndex = 57
        Me.Label9.Text = "Create a DITAVAL file for filtering content in your XML transformations!"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(96, 152)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 19)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "DITAVAL Creator"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(96, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(358, 19)
        Me.Label7.TabIndex = 55
        Me.Label7.Text = "Easily convert your DITA content for loading into Vasont!"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(96, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(193, 19)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "Vasont Content Preparation"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(96, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(386, 19)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "Install DITA-OT-TALLENEX Installer to publish your DITA content !"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(96, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 19)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "DITA-OT-TALLENEX"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.White
        Me.PictureBox7.Image = My.Resources.Resources.Funnels_green
        Me.PictureBox7.Location = New System.Drawing.Point(22, 152)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 2
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.Convert_green
        Me.PictureBox6.Location = New System.Drawing.Point(22, 92)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 1
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.green_grids
        Me.PictureBox5.Location = New System.Drawing.Point(22, 32)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 0
        Me.PictureBox5.TabStop = False
        '
        'btnContentCrawler
        '
        Me.btnContentCrawler.BackgroundImage = My.Resources.Resources.GoButtonBG
        Me.btnContentCrawler.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContentCrawler.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContentCrawler.ForeColor = System.Drawing.Color.White
        Me.btnContentCrawler.Location = New System.Drawing.Point(387, 37)
        Me.btnContentCrawler.Name = "btnContentCrawler"
        Me.btnContentCrawler.Size = New System.Drawing.Size(106, 29)
        Me.btnContentCrawler.TabIndex = 63
        Me.btnContentCrawler.Text = "Map Crawler"
        Me.btnContentCrawler.UseVisualStyleBackColor = False
        '
        'pnlVasontPrep
        '
        Me.pnlVasontPrep.AutoScroll = True
        Me.pnlVasontPrep.Controls.Add(Me.GroupBox7)
        Me.pnlVasontPrep.Controls.Add(Me.GroupBox6)
        Me.pnlVasontPrep.Controls.Add(Me.txtConvertDesc)
        Me.pnlVasontPrep.Location = New System.Drawing.Point(239, 479)
        Me.pnlVasontPrep.Name = "pnlVasontPrep"
        Me.pnlVasontPrep.Size = New System.Drawing.Size(567, 347)
        Me.pnlVasontPrep.TabIndex = 13
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lblSelectFileLocation)
        Me.GroupBox7.Controls.Add(Me.txtLocationOfConvertFiles)
        Me.GroupBox7.Controls.Add(Me.lblPleaseWait)
        Me.GroupBox7.Controls.Add(Me.picWaitLoader)
        Me.GroupBox7.Controls.Add(Me.btnSelectConvertFileLocation)
        Me.GroupBox7.Controls.Add(Me.cbSaveAsDefaultLocation)
        Me.GroupBox7.Controls.Add(Me.btnBeginConversion)
        Me.GroupBox7.Location = New System.Drawing.Point(17, 205)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(509, 132)
        Me.GroupBox7.TabIndex = 72
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "2) Convert and Prepare Content"
        '
        'lblSelectFileLocation
        '
        Me.lblSelectFileLocation.AutoSize = True
        Me.lblSelectFileLocation.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectFileLocation.Location = New System.Drawing.Point(32, 30)
        Me.lblSelectFileLocation.Name = "lblSelectFileLocation"
        Me.lblSelectFileLocation.Size = New System.Drawing.Size(128, 15)
        Me.lblSelectFileLocation.TabIndex = 53
        Me.lblSelectFileLocation.Text = "Content Prep location"
        '
        'txtLocationOfConvertFiles
        '
        Me.txtLocationOfConvertFiles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLocationOfConvertFiles.Location = New System.Drawing.Point(35, 48)
        Me.txtLocationOfConvertFiles.Name = "txtLocationOfConvertFiles"
        Me.txtLocationOfConvertFiles.Size = New System.Drawing.Size(288, 25)
        Me.txtLocationOfConvertFiles.TabIndex = 54
        Me.txtLocationOfConvertFiles.Text = "C:\ContentLoad"
        '
        'lblPleaseWait
        '
        Me.lblPleaseWait.AutoSize = True
        Me.lblPleaseWait.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPleaseWait.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblPleaseWait.Location = New System.Drawing.Point(204, 102)
        Me.lblPleaseWait.Name = "lblPleaseWait"
        Me.lblPleaseWait.Size = New System.Drawing.Size(96, 18)
        Me.lblPleaseWait.TabIndex = 48
        Me.lblPleaseWait.Text = "Please wait ..."
        '
        'picWaitLoader
        '
        Me.picWaitLoader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picWaitLoader.Image = CType(resources.GetObject("picWaitLoader.Image"), System.Drawing.Image)
        Me.picWaitLoader.Location = New System.Drawing.Point(168, 101)
        Me.picWaitLoader.Name = "picWaitLoader"
        Me.picWaitLoader.Size = New System.Drawing.Size(30, 23)
        Me.picWaitLoader.TabIndex = 49
        Me.picWaitLoader.TabStop = False
        '
        'btnSelectConvertFileLocation
        '
        Me.btnSelectConvertFileLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectConvertFileLocation.Location = New System.Drawing.Point(329, 48)
        Me.btnSelectConvertFileLocation.Name = "btnSelectConvertFileLocation"
        Me.btnSelectConvertFileLocation.Size = New System.Drawing.Size(30, 25)
        Me.btnSelectConvertFileLocation.TabIndex = 55
        Me.btnSelectConvertFileLocation.Text = "..."
        Me.btnSelectConvertFileLocation.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectConvertFileLocation.UseVisualStyleBackColor = True
        '
        'cbSaveAsDefaultLocation
        '
        Me.cbSaveAsDefaultLocation.AutoSize = True
        Me.cbSaveAsDefaultLocation.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSaveAsDefaultLocation.Location = New System.Drawing.Point(172, 75)
        Me.cbSaveAsDefaultLocation.Name = "cbSaveAsDefaultLocation"
        Me.cbSaveAsDefaultLocation.Size = New System.Drawing.Size(151, 19)
        Me.cbSaveAsDefaultLocation.TabIndex = 65
        Me.cbSaveAsDefaultLocation.Text = "Save as Default location"
        Me.cbSaveAsDefaultLocation.UseVisualStyleBackColor = True
        '
        'btnBeginConversion
        '
        Me.btnBeginConversion.BackgroundImage = My.Resources.Resources.GoButtonBG
        Me.btnBeginConversion.FlatAppearance.BorderSize = 0
        Me.btnBeginConversion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBeginConversion.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBeginConversion.ForeColor = System.Drawing.Color.White
        Me.btnBeginConversion.Location = New System.Drawing.Point(387, 44)
        Me.btnBeginConversion.Name = "btnBeginConversion"
        Me.btnBeginConversion.Size = New System.Drawing.Size(106, 29)
        Me.btnBeginConversion.TabIndex = 52
        Me.btnBeginConversion.Text = "Convert >"
        Me.btnBeginConversion.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.btnContentCrawler)
        Me.GroupBox6.Location = New System.Drawing.Point(17, 80)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(509, 100)
        Me.GroupBox6.TabIndex = 71
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "1) Gather DITA Content"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(25, 30)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(314, 57)
        Me.Label17.TabIndex = 64
        Me.Label17.Text = "Use the Map Crawler to select your ditamap." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DITA Tools will crawl through all associated" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "content to " &
            "collect all the files you need to convert."
        '
        'txtConvertDesc
        '
        Me.txtConvertDesc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtConvertDesc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConvertDesc.Location = New System.Drawing.Point(17, 20)
        Me.txtConvertDesc.Multiline = True
        Me.txtConvertDesc.Name = "txtConvertDesc"
        Me.txtConvertDesc.Size = New System.Drawing.Size(509, 42)
        Me.txtConvertDesc.TabIndex = 51
        Me.txtConvertDesc.Text = "This feature will help you in converting existing DITA content normally stored in" &
            " TFS by modifying your files, conforming them to Vasont requirements."
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.Location = New System.Drawing.Point(36, 72)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(110, 26)
        Me.LinkLabel8.TabIndex = 67
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "How to collect your " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DITA files"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(16, 75)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox9.TabIndex = 66
        Me.PictureBox9.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.LinkLabelLoad)
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(10, 220)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(220, 116)
        Me.GroupBox1.TabIndex = 64
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "I've already prepared my content... what next?!?"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(16, 91)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox3.TabIndex = 7
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(16, 48)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'LinkLabelLoad
        '
        Me.LinkLabelLoad.AutoSize = True
        Me.LinkLabelLoad.Location = New System.Drawing.Point(36, 87)
        Me.LinkLabelLoad.Name = "LinkLabelLoad"
        Me.LinkLabelLoad.Size = New System.Drawing.Size(119, 13)
        Me.LinkLabelLoad.TabIndex = 5
        Me.LinkLabelLoad.TabStop = True
        Me.LinkLabelLoad.Text = "Load files into Vasont"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(36, 45)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(111, 26)
        Me.LinkLabel2.TabIndex = 4
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Copy files to the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vasont Environment"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'pnlDitavalCreator
        '
        Me.pnlDitavalCreator.Controls.Add(Me.pnlExtensionMissing)
        Me.pnlDitavalCreator.Controls.Add(Me.btnRemoveAll)
        Me.pnlDitavalCreator.Controls.Add(Me.lvFilters)
        Me.pnlDitavalCreator.Controls.Add(Me.btnRemoveFilter)
        Me.pnlDitavalCreator.Controls.Add(Me.btnAddFilter)
        Me.pnlDitavalCreator.Controls.Add(Me.gbOpenDitaval)
        Me.pnlDitavalCreator.Controls.Add(Me.btnCreateDitaval)
        Me.pnlDitavalCreator.Controls.Add(Me.GroupBox4)
        Me.pnlDitavalCreator.Controls.Add(Me.btnRunDitavalWizard)
        Me.pnlDitavalCreator.Location = New System.Drawing.Point(961, 457)
        Me.pnlDitavalCreator.Name = "pnlDitavalCreator"
        Me.pnlDitavalCreator.Size = New System.Drawing.Size(567, 347)
        Me.pnlDitavalCreator.TabIndex = 14
        '
        'pnlExtensionMissing
        '
        Me.pnlExtensionMissing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlExtensionMissing.Controls.Add(Me.btnExtensionMissingOK)
        Me.pnlExtensionMissing.Controls.Add(Me.cbAddExtensionAutomatically)
        Me.pnlExtensionMissing.Controls.Add(Me.txtWhoaDescription)
        Me.pnlExtensionMissing.Controls.Add(Me.Label4)
        Me.pnlExtensionMissing.Location = New System.Drawing.Point(548, 11)
        Me.pnlExtensionMissing.Name = "pnlExtensionMissing"
        Me.pnlExtensionMissing.Size = New System.Drawing.Size(537, 241)
        Me.pnlExtensionMissing.TabIndex = 55
        '
        'btnExtensionMissingOK
        '
        Me.btnExtensionMissingOK.BackgroundImage = My.Resources.Resources.GoButtonBG
        Me.btnExtensionMissingOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExtensionMissingOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExtensionMissingOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExtensionMissingOK.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExtensionMissingOK.Location = New System.Drawing.Point(370, 171)
        Me.btnExtensionMissingOK.Name = "btnExtensionMissingOK"
        Me.btnExtensionMissingOK.Size = New System.Drawing.Size(88, 31)
        Me.btnExtensionMissingOK.TabIndex = 3
        Me.btnExtensionMissingOK.Text = "OK"
        Me.btnExtensionMissingOK.UseVisualStyleBackColor = True
        '
        'cbAddExtensionAutomatically
        '
        Me.cbAddExtensionAutomatically.AutoSize = True
        Me.cbAddExtensionAutomatically.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbAddExtensionAutomatically.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAddExtensionAutomatically.Location = New System.Drawing.Point(151, 179)
        Me.cbAddExtensionAutomatically.Name = "cbAddExtensionAutomatically"
        Me.cbAddExtensionAutomatically.Size = New System.Drawing.Size(169, 17)
        Me.cbAddExtensionAutomatically.TabIndex = 2
        Me.cbAddExtensionAutomatically.Text = "Add Extension Automatically"
        Me.cbAddExtensionAutomatically.UseVisualStyleBackColor = True
        '
        'txtWhoaDescription
        '
        Me.txtWhoaDescription.BackColor = System.Drawing.Color.White
        Me.txtWhoaDescription.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWhoaDescription.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWhoaDescription.Location = New System.Drawing.Point(19, 67)
        Me.txtWhoaDescription.Multiline = True
        Me.txtWhoaDescription.Name = "txtWhoaDescription"
        Me.txtWhoaDescription.Size = New System.Drawing.Size(493, 81)
        Me.txtWhoaDescription.TabIndex = 1
        Me.txtWhoaDescription.Text = "The ditaval file you are trying to create must contain a valid extension (.ditava" &
            "l)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Example path and filename:  C:\Ditavals\RE3Guide.ditaval" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Double-check the" &
            " complete path and filename."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(16, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 25)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Whoa!"
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveAll.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveAll.Location = New System.Drawing.Point(194, 99)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(87, 24)
        Me.btnRemoveAll.TabIndex = 65
        Me.btnRemoveAll.Text = "Remove All"
        Me.btnRemoveAll.UseVisualStyleBackColor = True
        '
        'lvFilters
        '
        Me.lvFilters.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvFilters.Location = New System.Drawing.Point(20, 128)
        Me.lvFilters.MultiSelect = False
        Me.lvFilters.Name = "lvFilters"
        Me.lvFilters.Size = New System.Drawing.Size(401, 119)
        Me.lvFilters.TabIndex = 64
        Me.lvFilters.UseCompatibleStateImageBehavior = False
        Me.lvFilters.View = System.Windows.Forms.View.Details
        '
        'btnRemoveFilter
        '
        Me.btnRemoveFilter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveFilter.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveFilter.Location = New System.Drawing.Point(101, 99)
        Me.btnRemoveFilter.Name = "btnRemoveFilter"
        Me.btnRemoveFilter.Size = New System.Drawing.Size(87, 24)
        Me.btnRemoveFilter.TabIndex = 63
        Me.btnRemoveFilter.Text = "Remove Filter"
        Me.btnRemoveFilter.UseVisualStyleBackColor = True
        '
        'btnAddFilter
        '
        Me.btnAddFilter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddFilter.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddFilter.Location = New System.Drawing.Point(20, 99)
        Me.btnAddFilter.Name = "btnAddFilter"
        Me.btnAddFilter.Size = New System.Drawing.Size(75, 24)
        Me.btnAddFilter.TabIndex = 62
        Me.btnAddFilter.Text = "Add Filter"
        Me.btnAddFilter.UseVisualStyleBackColor = True
        '
        'gbOpenDitaval
        '
        Me.gbOpenDitaval.Controls.Add(Me.rbShowInExplorer)
        Me.gbOpenDitaval.Controls.Add(Me.rbOpenApplication)
        Me.gbOpenDitaval.Controls.Add(Me.btnOpenDitaval)
        Me.gbOpenDitaval.Location = New System.Drawing.Point(20, 253)
        Me.gbOpenDitaval.Name = "gbOpenDitaval"
        Me.gbOpenDitaval.Size = New System.Drawing.Size(385, 82)
        Me.gbOpenDitaval.TabIndex = 61
        Me.gbOpenDitaval.TabStop = False
        Me.gbOpenDitaval.Text = "Open Created DITAVAL"
        '
        'rbShowInExplorer
        '
        Me.rbShowInExplorer.AutoSize = True
        Me.rbShowInExplorer.Location = New System.Drawing.Point(11, 43)
        Me.rbShowInExplorer.Name = "rbShowInExplorer"
        Me.rbShowInExplorer.Size = New System.Drawing.Size(128, 23)
        Me.rbShowInExplorer.TabIndex = 4
        Me.rbShowInExplorer.TabStop = True
        Me.rbShowInExplorer.Text = "Show in Explorer"
        Me.rbShowInExplorer.UseVisualStyleBackColor = True
        '
        'rbOpenApplication
        '
        Me.rbOpenApplication.AutoSize = True
        Me.rbOpenApplication.Location = New System.Drawing.Point(11, 20)
        Me.rbOpenApplication.Name = "rbOpenApplication"
        Me.rbOpenApplication.Size = New System.Drawing.Size(196, 23)
        Me.rbOpenApplication.TabIndex = 3
        Me.rbOpenApplication.TabStop = True
        Me.rbOpenApplication.Text = "Open in Default Application"
        Me.rbOpenApplication.UseVisualStyleBackColor = True
        '
        'btnOpenDitaval
        '
        Me.btnOpenDitaval.BackgroundImage = My.Resources.Resources.GoButtonBG
        Me.btnOpenDitaval.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOpenDitaval.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOpenDitaval.FlatAppearance.BorderSize = 0
        Me.btnOpenDitaval.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOpenDitaval.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenDitaval.ForeColor = System.Drawing.Color.White
        Me.btnOpenDitaval.Location = New System.Drawing.Point(250, 32)
        Me.btnOpenDitaval.Name = "btnOpenDitaval"
        Me.btnOpenDitaval.Size = New System.Drawing.Size(130, 34)
        Me.btnOpenDitaval.TabIndex = 2
        Me.btnOpenDitaval.Text = "Open"
        Me.btnOpenDitaval.UseVisualStyleBackColor = True
        '
        'btnCreateDitaval
        '
        Me.btnCreateDitaval.BackgroundImage = My.Resources.Resources.GoButtonBG
        Me.btnCreateDitaval.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCreateDitaval.FlatAppearance.BorderSize = 0
        Me.btnCreateDitaval.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCreateDitaval.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreateDitaval.ForeColor = System.Drawing.Color.White
        Me.btnCreateDitaval.Location = New System.Drawing.Point(420, 285)
        Me.btnCreateDitaval.Name = "btnCreateDitaval"
        Me.btnCreateDitaval.Size = New System.Drawing.Size(130, 34)
        Me.btnCreateDitaval.TabIndex = 59
        Me.btnCreateDitaval.Text = "Create Ditaval >"
        Me.btnCreateDitaval.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbSaveAsDefaultDVLoc)
        Me.GroupBox4.Controls.Add(Me.btnDitavalLocation)
        Me.GroupBox4.Controls.Add(Me.txtDitavalName)
        Me.GroupBox4.Location = New System.Drawing.Point(20, 11)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(516, 75)
        Me.GroupBox4.TabIndex = 53
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Location and Name of ditaval file"
        '
        'cbSaveAsDefaultDVLoc
        '
        Me.cbSaveAsDefaultDVLoc.AutoSize = True
        Me.cbSaveAsDefaultDVLoc.Location = New System.Drawing.Point(123, 47)
        Me.cbSaveAsDefaultDVLoc.Name = "cbSaveAsDefaultDVLoc"
        Me.cbSaveAsDefaultDVLoc.Size = New System.Drawing.Size(230, 23)
        Me.cbSaveAsDefaultDVLoc.TabIndex = 2
        Me.cbSaveAsDefaultDVLoc.Text = "Save as default DITAVAL location"
        Me.cbSaveAsDefaultDVLoc.UseVisualStyleBackColor = True
        '
        'btnDitavalLocation
        '
        Me.btnDitavalLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDitavalLocation.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDitavalLocation.Location = New System.Drawing.Point(465, 19)
        Me.btnDitavalLocation.Name = "btnDitavalLocation"
        Me.btnDitavalLocation.Size = New System.Drawing.Size(36, 23)
        Me.btnDitavalLocation.TabIndex = 1
        Me.btnDitavalLocation.Text = "..."
        Me.btnDitavalLocation.UseVisualStyleBackColor = True
        '
        'txtDitavalName
        '
        Me.txtDitavalName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDitavalName.Location = New System.Drawing.Point(12, 19)
        Me.txtDitavalName.Name = "txtDitavalName"
        Me.txtDitavalName.Size = New System.Drawing.Size(447, 25)
        Me.txtDitavalName.TabIndex = 0
        Me.txtDitavalName.Text = "C:\"
        '
        'btnRunDitavalWizard
        '
        Me.btnRunDitavalWizard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRunDitavalWizard.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRunDitavalWizard.Location = New System.Drawing.Point(542, 75)
        Me.btnRunDitavalWizard.Name = "btnRunDitavalWizard"
        Me.btnRunDitavalWizard.Size = New System.Drawing.Size(123, 71)
        Me.btnRunDitavalWizard.TabIndex = 52
        Me.btnRunDitavalWizard.Text = "Run the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DITAVAL Wizard"
        Me.btnRunDitavalWizard.UseVisualStyleBackColor = True
        Me.btnRunDitavalWizard.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PictureBox1)
        Me.GroupBox5.Controls.Add(Me.LinkLabel5)
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(10, 91)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(220, 81)
        Me.GroupBox5.TabIndex = 51
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Learn More"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(23, 25)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Location = New System.Drawing.Point(43, 22)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(160, 17)
        Me.LinkLabel5.TabIndex = 0
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "DITAVALs on SelvoTix WIKI"
        '
        'BackgroundWorker2
        '
        '
        'btnDITAOTInstaller
        '
        Me.btnDITAOTInstaller.BackColor = System.Drawing.Color.White
        Me.btnDITAOTInstaller.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnDITAOTInstaller.FlatAppearance.BorderSize = 0
        Me.btnDITAOTInstaller.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDITAOTInstaller.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDITAOTInstaller.ForeColor = System.Drawing.Color.Black
        Me.btnDITAOTInstaller.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDITAOTInstaller.Location = New System.Drawing.Point(415, 29)
        Me.btnDITAOTInstaller.Name = "btnDITAOTInstaller"
        Me.btnDITAOTInstaller.Size = New System.Drawing.Size(120, 55)
        Me.btnDITAOTInstaller.TabIndex = 7
        Me.btnDITAOTInstaller.Text = "DITA-OT Installer"
        Me.btnDITAOTInstaller.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDITAOTInstaller.UseVisualStyleBackColor = False
        '
        'btnContentConvert
        '
        Me.btnContentConvert.BackColor = System.Drawing.Color.White
        Me.btnContentConvert.FlatAppearance.BorderSize = 0
        Me.btnContentConvert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContentConvert.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContentConvert.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnContentConvert.Location = New System.Drawing.Point(541, 29)
        Me.btnContentConvert.Name = "btnContentConvert"
        Me.btnContentConvert.Size = New System.Drawing.Size(120, 55)
        Me.btnContentConvert.TabIndex = 8
        Me.btnContentConvert.Text = "Content Prep"
        Me.btnContentConvert.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnContentConvert.UseVisualStyleBackColor = False
        '
        'btnDITAVALCreator
        '
        Me.btnDITAVALCreator.BackColor = System.Drawing.Color.White
        Me.btnDITAVALCreator.FlatAppearance.BorderSize = 0
        Me.btnDITAVALCreator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDITAVALCreator.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDITAVALCreator.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDITAVALCreator.Location = New System.Drawing.Point(667, 29)
        Me.btnDITAVALCreator.Name = "btnDITAVALCreator"
        Me.btnDITAVALCreator.Size = New System.Drawing.Size(120, 55)
        Me.btnDITAVALCreator.TabIndex = 9
        Me.btnDITAVALCreator.Text = "DITAVAL Creator"
        Me.btnDITAVALCreator.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDITAVALCreator.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StripStatusVersion, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 843)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1588, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 35
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StripStatusVersion
        '
        Me.StripStatusVersion.ForeColor = System.Drawing.Color.White
        Me.StripStatusVersion.Name = "StripStatusVersion"
        Me.StripStatusVersion.Size = New System.Drawing.Size(121, 17)
        Me.StripStatusVersion.Text = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'lblSettings
        '
        Me.lblSettings.AutoSize = True
        Me.lblSettings.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSettings.ForeColor = System.Drawing.Color.White
        Me.lblSettings.Location = New System.Drawing.Point(363, 9)
        Me.lblSettings.Name = "lblSettings"
        Me.lblSettings.Size = New System.Drawing.Size(49, 13)
        Me.lblSettings.TabIndex = 36
        Me.lblSettings.Text = "Settings"
        '
        'btnClose
        '
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Location = New System.Drawing.Point(430, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(45, 20)
        Me.btnClose.TabIndex = 1
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblHelp
        '
        Me.lblHelp.AutoSize = True
        Me.lblHelp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.ForeColor = System.Drawing.Color.White
        Me.lblHelp.Location = New System.Drawing.Point(517, 8)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(31, 13)
        Me.lblHelp.TabIndex = 39
        Me.lblHelp.Text = "Help"
        '
        'picHelp
        '
        Me.picHelp.Image = My.Resources.Resources.question
        Me.picHelp.Location = New System.Drawing.Point(499, 9)
        Me.picHelp.Name = "picHelp"
        Me.picHelp.Size = New System.Drawing.Size(12, 12)
        Me.picHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picHelp.TabIndex = 38
        Me.picHelp.TabStop = False
        '
        'picSettingsIcon
        '
        Me.picSettingsIcon.Image = My.Resources.Resources.icon_settings_graybgc
        Me.picSettingsIcon.Location = New System.Drawing.Point(345, 10)
        Me.picSettingsIcon.Name = "picSettingsIcon"
        Me.picSettingsIcon.Size = New System.Drawing.Size(12, 12)
        Me.picSettingsIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSettingsIcon.TabIndex = 37
        Me.picSettingsIcon.TabStop = False
        '
        'picButtonbar
        '
        Me.picButtonbar.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.picButtonbar.Location = New System.Drawing.Point(12, 45)
        Me.picButtonbar.Name = "picButtonbar"
        Me.picButtonbar.Size = New System.Drawing.Size(100, 27)
        Me.picButtonbar.TabIndex = 17
        Me.picButtonbar.TabStop = False
        '
        'picHeader
        '
        Me.picHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.picHeader.Location = New System.Drawing.Point(21, 12)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(100, 27)
        Me.picHeader.TabIndex = 0
        Me.picHeader.TabStop = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.White
        Me.ImageList1.Images.SetKeyName(0, "Gears8.ico")
        Me.ImageList1.Images.SetKeyName(1, "Convert_green.png")
        Me.ImageList1.Images.SetKeyName(2, "Funnels_green.png")
        Me.ImageList1.Images.SetKeyName(3, "green-grids.png")
        Me.ImageList1.Images.SetKeyName(4, "Update_green.png")
        Me.ImageList1.Images.SetKeyName(5, "PubAssist_green_35.png")
        '
        'pnlInfo
        '
        Me.pnlInfo.BackgroundImage = My.Resources.Resources.InfoBG
        Me.pnlInfo.Controls.Add(Me.lblInfoDesc)
        Me.pnlInfo.Controls.Add(Me.lblInfoHeading)
        Me.pnlInfo.Controls.Add(Me.picGreenIcon)
        Me.pnlInfo.Location = New System.Drawing.Point(21, 106)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(514, 75)
        Me.pnlInfo.TabIndex = 41
        '
        'lblInfoDesc
        '
        Me.lblInfoDesc.AutoSize = True
        Me.lblInfoDesc.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoDesc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoDesc.Location = New System.Drawing.Point(83, 42)
        Me.lblInfoDesc.Name = "lblInfoDesc"
        Me.lblInfoDesc.Size = New System.Drawing.Size(41, 15)
        Me.lblInfoDesc.TabIndex = 2
        Me.lblInfoDesc.Text = "Label4"
        '
        'lblInfoHeading
        '
        Me.lblInfoHeading.AutoSize = True
        Me.lblInfoHeading.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoHeading.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoHeading.Location = New System.Drawing.Point(83, 19)
        Me.lblInfoHeading.Name = "lblInfoHeading"
        Me.lblInfoHeading.Size = New System.Drawing.Size(43, 15)
        Me.lblInfoHeading.TabIndex = 1
        Me.lblInfoHeading.Text = "Label4"
        '
        'picGreenIcon
        '
        Me.picGreenIcon.Location = New System.Drawing.Point(22, 19)
        Me.picGreenIcon.Name = "picGreenIcon"
        Me.picGreenIcon.Size = New System.Drawing.Size(35, 35)
        Me.picGreenIcon.TabIndex = 0
        Me.picGreenIcon.TabStop = False
        '
        'btnGoDitaval
        '
        Me.btnGoDitaval.BackgroundImage = My.Resources.Resources.GoButtonBG
        Me.btnGoDitaval.FlatAppearance.BorderSize = 0
        Me.btnGoDitaval.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGoDitaval.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGoDitaval.ForeColor = System.Drawing.Color.White
        Me.btnGoDitaval.Location = New System.Drawing.Point(227, 223)
        Me.btnGoDitaval.Name = "btnGoDitaval"
        Me.btnGoDitaval.Size = New System.Drawing.Size(130, 34)
        Me.btnGoDitaval.TabIndex = 42
        Me.btnGoDitaval.Text = "Create Ditaval >"
        Me.btnGoDitaval.UseVisualStyleBackColor = True
        '
        'picTALLENEXLogo
        '
        Me.picTALLENEXLogo.BackColor = System.Drawing.Color.Transparent
        Me.picTALLENEXLogo.BackgroundImage = CType(resources.GetObject("picTALLENEXLogo.BackgroundImage"), System.Drawing.Image)
        Me.picTALLENEXLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picTALLENEXLogo.Location = New System.Drawing.Point(951, 35)
        Me.picTALLENEXLogo.Name = "picTALLENEXLogo"
        Me.picTALLENEXLogo.Size = New System.Drawing.Size(29, 29)
        Me.picTALLENEXLogo.TabIndex = 43
        Me.picTALLENEXLogo.TabStop = False
        '
        'lblWK
        '
        Me.lblWK.AutoSize = True
        Me.lblWK.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWK.ForeColor = System.Drawing.Color.White
        Me.lblWK.Location = New System.Drawing.Point(989, 33)
        Me.lblWK.Name = "lblWK"
        Me.lblWK.Size = New System.Drawing.Size(125, 22)
        Me.lblWK.TabIndex = 44
        Me.lblWK.Text = "Solritia Dalnovik"
        '
        'lblFS
        '
        Me.lblFS.AutoSize = True
        Me.lblFS.BackColor = System.Drawing.Color.Transparent
        Me.lblFS.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFS.ForeColor = System.Drawing.Color.Blue
        Me.lblFS.Location = New System.Drawing.Point(990, 51)
        Me.lblFS.Name = "lblFS"
        Me.lblFS.Size = New System.Drawing.Size(105, 18)
        Me.lblFS.TabIndex = 45
        Me.lblFS.Text = "Financial Services"
        '
        'btnGoDITAOT
        '
        Me.btnGoDITAOT.BackgroundImage = My.Resources.Resources.GoButtonBG
        Me.btnGoDITAOT.FlatAppearance.BorderSize = 0
        Me.btnGoDITAOT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGoDITAOT.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGoDITAOT.ForeColor = System.Drawing.Color.White
        Me.btnGoDITAOT.Location = New System.Drawing.Point(227, 263)
        Me.btnGoDITAOT.Name = "btnGoDITAOT"
        Me.btnGoDITAOT.Size = New System.Drawing.Size(130, 34)
        Me.btnGoDITAOT.TabIndex = 46
        Me.btnGoDITAOT.Text = "Check Update >"
        Me.btnGoDITAOT.UseVisualStyleBackColor = True
        '
        'btnGoContentPrep
        '
        Me.btnGoContentPrep.BackgroundImage = My.Resources.Resources.GoButtonBG
        Me.btnGoContentPrep.FlatAppearance.BorderSize = 0
        Me.btnGoContentPrep.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGoContentPrep.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGoContentPrep.ForeColor = System.Drawing.Color.White
        Me.btnGoContentPrep.Location = New System.Drawing.Point(227, 303)
        Me.btnGoContentPrep.Name = "btnGoContentPrep"
        Me.btnGoContentPrep.Size = New System.Drawing.Size(130, 34)
        Me.btnGoContentPrep.TabIndex = 47
        Me.btnGoContentPrep.Text = "Convert >"
        Me.btnGoContentPrep.UseVisualStyleBackColor = True
        '
        'pnlSidebarConvert
        '
        Me.pnlSidebarConvert.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnlSidebarConvert.Controls.Add(Me.GroupBox11)
        Me.pnlSidebarConvert.Controls.Add(Me.GroupBox8)
        Me.pnlSidebarConvert.Controls.Add(Me.GroupBox1)
        Me.pnlSidebarConvert.Location = New System.Drawing.Point(1163, 6)
        Me.pnlSidebarConvert.Name = "pnlSidebarConvert"
        Me.pnlSidebarConvert.Size = New System.Drawing.Size(239, 345)
        Me.pnlSidebarConvert.TabIndex = 48
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.LinkLabel13)
        Me.GroupBox11.Controls.Add(Me.PictureBox16)
        Me.GroupBox11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(220, 68)
        Me.GroupBox11.TabIndex = 72
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Help"
        '
        'LinkLabel13
        '
        Me.LinkLabel13.AutoSize = True
        Me.LinkLabel13.Location = New System.Drawing.Point(36, 28)
        Me.LinkLabel13.Name = "LinkLabel13"
        Me.LinkLabel13.Size = New System.Drawing.Size(179, 17)
        Me.LinkLabel13.TabIndex = 69
        Me.LinkLabel13.TabStop = True
        Me.LinkLabel13.Text = "Preparing Content for Vasont"
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(16, 31)
        Me.PictureBox16.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox16.TabIndex = 68
        Me.PictureBox16.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.LinkLabelStepsForContentPrep)
        Me.GroupBox8.Controls.Add(Me.PictureBox9)
        Me.GroupBox8.Controls.Add(Me.PictureBox10)
        Me.GroupBox8.Controls.Add(Me.LinkLabel8)
        Me.GroupBox8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(10, 89)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(220, 114)
        Me.GroupBox8.TabIndex = 70
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Learn More"
        '
        'LinkLabelStepsForContentPrep
        '
        Me.LinkLabelStepsForContentPrep.AutoSize = True
        Me.LinkLabelStepsForContentPrep.Location = New System.Drawing.Point(36, 28)
        Me.LinkLabelStepsForContentPrep.Name = "LinkLabelStepsForContentPrep"
        Me.LinkLabelStepsForContentPrep.Size = New System.Drawing.Size(122, 26)
        Me.LinkLabelStepsForContentPrep.TabIndex = 69
        Me.LinkLabelStepsForContentPrep.TabStop = True
        Me.LinkLabelStepsForContentPrep.Text = "What are the steps for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Content Prep?"
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(16, 31)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox10.TabIndex = 68
        Me.PictureBox10.TabStop = False
        '
        'pnlSidebarDITAOT
        '
        Me.pnlSidebarDITAOT.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnlSidebarDITAOT.Controls.Add(Me.GroupBox12)
        Me.pnlSidebarDITAOT.Controls.Add(Me.PictureBox13)
        Me.pnlSidebarDITAOT.Controls.Add(Me.lnkDITAOTReleaseNotes)
        Me.pnlSidebarDITAOT.Controls.Add(Me.GroupBox2)
        Me.pnlSidebarDITAOT.Location = New System.Drawing.Point(1404, 15)
        Me.pnlSidebarDITAOT.Name = "pnlSidebarDITAOT"
        Me.pnlSidebarDITAOT.Size = New System.Drawing.Size(239, 345)
        Me.pnlSidebarDITAOT.TabIndex = 49
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.LinkLabel1)
        Me.GroupBox12.Controls.Add(Me.PictureBox18)
        Me.GroupBox12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(220, 75)
        Me.GroupBox12.TabIndex = 73
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Help"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(36, 28)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(160, 34)
        Me.LinkLabel1.TabIndex = 69
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Downloading the DITA-OT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Installer"
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(16, 31)
        Me.PictureBox18.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox18.TabIndex = 68
        Me.PictureBox18.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(33, 267)
        Me.PictureBox13.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox13.TabIndex = 51
        Me.PictureBox13.TabStop = False
        '
        'lnkDITAOTReleaseNotes
        '
        Me.lnkDITAOTReleaseNotes.AutoSize = True
        Me.lnkDITAOTReleaseNotes.Location = New System.Drawing.Point(52, 264)
        Me.lnkDITAOTReleaseNotes.Name = "lnkDITAOTReleaseNotes"
        Me.lnkDITAOTReleaseNotes.Size = New System.Drawing.Size(152, 19)
        Me.lnkDITAOTReleaseNotes.TabIndex = 50
        Me.lnkDITAOTReleaseNotes.TabStop = True
        Me.lnkDITAOTReleaseNotes.Text = "DITA-OT Release Notes"
        '
        'pnlSidebarDitaval
        '
        Me.pnlSidebarDitaval.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnlSidebarDitaval.Controls.Add(Me.GroupBox13)
        Me.pnlSidebarDitaval.Controls.Add(Me.GroupBox5)
        Me.pnlSidebarDitaval.Location = New System.Drawing.Point(1177, 18)
        Me.pnlSidebarDitaval.Name = "pnlSidebarDitaval"
        Me.pnlSidebarDitaval.Size = New System.Drawing.Size(239, 345)
        Me.pnlSidebarDitaval.TabIndex = 50
        '
        'GroupBox13
        '
        Me.Controls.Add(Me.pnlSidebarDITAToolsUpdate)
        Me.GroupBox13.Controls.Add(Me.LinkLabel4)
        Me.GroupBox13.Controls.Add(Me.PictureBox19)
        Me.GroupBox13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(220, 75)
        Me.GroupBox13.TabIndex = 74
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Help"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(36, 28)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(121, 17)
        Me.LinkLabel4.TabIndex = 69
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Creating a DITAVAL"
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(16, 31)
        Me.PictureBox19.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox19.TabIndex = 68
        Me.PictureBox19.TabStop = False
        '
        'pnlSidebarHome
        '
        Me.pnlSidebarHome.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnlSidebarHome.Controls.Add(Me.grpUpdates)
        Me.pnlSidebarHome.Controls.Add(Me.PictureBox14)
        Me.pnlSidebarHome.Controls.Add(Me.LinkLabel9)
        Me.pnlSidebarHome.Location = New System.Drawing.Point(1064, 14)
        Me.pnlSidebarHome.Name = "pnlSidebarHome"
        Me.pnlSidebarHome.Size = New System.Drawing.Size(239, 345)
        Me.pnlSidebarHome.TabIndex = 52
        '
        'grpUpdates
        '
        Me.grpUpdates.Controls.Add(Me.lnkHelpUpdates)
        Me.grpUpdates.Controls.Add(Me.wbCheckUpdate)
        Me.grpUpdates.Controls.Add(Me.lblProgressPercent)
        Me.grpUpdates.Controls.Add(Me.lblCheckingForUpdate)
        Me.grpUpdates.Controls.Add(Me.pbUpToDate)
        Me.grpUpdates.Controls.Add(Me.btnCheckForUpdate)
        Me.grpUpdates.Controls.Add(Me.progbarCheckUpdate)
        Me.grpUpdates.Location = New System.Drawing.Point(10, 184)
        Me.grpUpdates.Name = "grpUpdates"
        Me.grpUpdates.Size = New System.Drawing.Size(220, 151)
        Me.grpUpdates.TabIndex = 73
        Me.grpUpdates.TabStop = False
        Me.grpUpdates.Text = "Updates"
        '
        'lnkHelpUpdates
        '
        Me.lnkHelpUpdates.AutoSize = True
        Me.lnkHelpUpdates.Font = New System.Drawing.Font("Segoe UI", 7.5!)
        Me.lnkHelpUpdates.Location = New System.Drawing.Point(178, 14)
        Me.lnkHelpUpdates.Name = "lnkHelpUpdates"
        Me.lnkHelpUpdates.Size = New System.Drawing.Size(25, 12)
        Me.lnkHelpUpdates.TabIndex = 67
        Me.lnkHelpUpdates.TabStop = True
        Me.lnkHelpUpdates.Text = "Help"
        '
        'wbCheckUpdate
        '
        Me.wbCheckUpdate.Location = New System.Drawing.Point(16, 119)
        Me.wbCheckUpdate.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbCheckUpdate.Name = "wbCheckUpdate"
        Me.wbCheckUpdate.Size = New System.Drawing.Size(53, 22)
        Me.wbCheckUpdate.TabIndex = 66
        Me.wbCheckUpdate.Visible = False
        '
        'lblProgressPercent
        '
        Me.lblProgressPercent.AutoSize = True
        Me.lblProgressPercent.Location = New System.Drawing.Point(186, 71)
        Me.lblProgressPercent.Name = "lblProgressPercent"
        Me.lblProgressPercent.Size = New System.Drawing.Size(18, 19)
        Me.lblProgressPercent.TabIndex = 65
        Me.lblProgressPercent.Text = "..."
        '
        'lblCheckingForUpdate
        '
        Me.lblCheckingForUpdate.AutoSize = True
        Me.lblCheckingForUpdate.BackColor = System.Drawing.Color.Transparent
        Me.lblCheckingForUpdate.Location = New System.Drawing.Point(15, 98)
        Me.lblCheckingForUpdate.Name = "lblCheckingForUpdate"
        Me.lblCheckingForUpdate.Size = New System.Drawing.Size(148, 19)
        Me.lblCheckingForUpdate.TabIndex = 64
        Me.lblCheckingForUpdate.Text = "Checking for updates..."
        '
        'pbUpToDate
        '
        Me.pbUpToDate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbUpToDate.Location = New System.Drawing.Point(181, 111)
        Me.pbUpToDate.Name = "pbUpToDate"
        Me.pbUpToDate.Size = New System.Drawing.Size(35, 35)
        Me.pbUpToDate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbUpToDate.TabIndex = 63
        Me.pbUpToDate.TabStop = False
        '
        'btnCheckForUpdate
        '
        Me.btnCheckForUpdate.BackgroundImage = My.Resources.Resources.GoButtonBG
        Me.btnCheckForUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCheckForUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCheckForUpdate.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnCheckForUpdate.ForeColor = System.Drawing.Color.White
        Me.btnCheckForUpdate.Location = New System.Drawing.Point(16, 33)
        Me.btnCheckForUpdate.Name = "btnCheckForUpdate"
        Me.btnCheckForUpdate.Size = New System.Drawing.Size(189, 29)
        Me.btnCheckForUpdate.TabIndex = 5
        Me.btnCheckForUpdate.Text = "Check for Updates"
        Me.btnCheckForUpdate.UseVisualStyleBackColor = True
        '
        'progbarCheckUpdate
        '
        Me.progbarCheckUpdate.Location = New System.Drawing.Point(18, 68)
        Me.progbarCheckUpdate.Name = "progbarCheckUpdate"
        Me.progbarCheckUpdate.Size = New System.Drawing.Size(163, 23)
        Me.progbarCheckUpdate.TabIndex = 3
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(30, 36)
        Me.PictureBox14.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox14.TabIndex = 53
        Me.PictureBox14.TabStop = False
        '
        'LinkLabel9
        '
        Me.LinkLabel9.AutoSize = True
        Me.LinkLabel9.Location = New System.Drawing.Point(49, 33)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(164, 19)
        Me.LinkLabel9.TabIndex = 52
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "DITA Tools Release Notes"
        '
        'pnlDITAToolsUpdate
        '
        Me.pnlDITAToolsUpdate.Controls.Add(Me.btnOpenDlownloadLocation)
        Me.pnlDITAToolsUpdate.Controls.Add(Me.lblDownloading)
        Me.pnlDITAToolsUpdate.Controls.Add(Me.lblWouldYouLikeToUpdateDesc)
        Me.pnlDITAToolsUpdate.Controls.Add(Me.lblNewVersion)
        Me.pnlDITAToolsUpdate.Controls.Add(Me.lblWouldYouLikeToUpdate)
        Me.pnlDITAToolsUpdate.Controls.Add(Me.lblVersionAvailable)
        Me.pnlDITAToolsUpdate.Controls.Add(Me.lblLatestVersion)
        Me.pnlDITAToolsUpdate.Location = New System.Drawing.Point(430, 552)
        Me.pnlDITAToolsUpdate.Name = "pnlDITAToolsUpdate"
        Me.pnlDITAToolsUpdate.Size = New System.Drawing.Size(567, 347)
        Me.pnlDITAToolsUpdate.TabIndex = 53
        '
        'btnOpenDlownloadLocation
        '
        Me.btnOpenDlownloadLocation.BackgroundImage = My.Resources.Resources.GoButtonBG
        Me.btnOpenDlownloadLocation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOpenDlownloadLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOpenDlownloadLocation.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenDlownloadLocation.ForeColor = System.Drawing.Color.White
        Me.btnOpenDlownloadLocation.Location = New System.Drawing.Point(305, 229)
        Me.btnOpenDlownloadLocation.Name = "btnOpenDlownloadLocation"
        Me.btnOpenDlownloadLocation.Size = New System.Drawing.Size(209, 34)
        Me.btnOpenDlownloadLocation.TabIndex = 23
        Me.btnOpenDlownloadLocation.Text = "Open Download Location"
        Me.btnOpenDlownloadLocation.UseVisualStyleBackColor = True
        '
        'lblDownloading
        '
        Me.lblDownloading.AutoSize = True
        Me.lblDownloading.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDownloading.ForeColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.lblDownloading.Location = New System.Drawing.Point(31, 238)
        Me.lblDownloading.Name = "lblDownloading"
        Me.lblDownloading.Size = New System.Drawing.Size(255, 25)
        Me.lblDownloading.TabIndex = 22
        Me.lblDownloading.Text = "Downloading. Please wait..."
        '
        'lblWouldYouLikeToUpdateDesc
        '
        Me.lblWouldYouLikeToUpdateDesc.AutoSize = True
        Me.lblWouldYouLikeToUpdateDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWouldYouLikeToUpdateDesc.Location = New System.Drawing.Point(33, 148)
        Me.lblWouldYouLikeToUpdateDesc.Name = "lblWouldYouLikeToUpdateDesc"
        Me.lblWouldYouLikeToUpdateDesc.Size = New System.Drawing.Size(395, 30)
        Me.lblWouldYouLikeToUpdateDesc.TabIndex = 17
        Me.lblWouldYouLikeToUpdateDesc.Text = "You will be prompted to download the setup file to your local hard drive. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Once downloaded, simp" &
            "ly double-click the file."
        '
        'lblNewVersion
        '
        Me.lblNewVersion.AutoSize = True
        Me.lblNewVersion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNewVersion.Location = New System.Drawing.Point(343, 20)
        Me.lblNewVersion.Name = "lblNewVersion"
        Me.lblNewVersion.Size = New System.Drawing.Size(48, 17)
        Me.lblNewVersion.TabIndex = 16
        Me.lblNewVersion.Text = "Label2"
        '
        'lblWouldYouLikeToUpdate
        '
        Me.lblWouldYouLikeToUpdate.AutoSize = True
        Me.lblWouldYouLikeToUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWouldYouLikeToUpdate.Location = New System.Drawing.Point(33, 132)
        Me.lblWouldYouLikeToUpdate.Name = "lblWouldYouLikeToUpdate"
        Me.lblWouldYouLikeToUpdate.Size = New System.Drawing.Size(202, 15)
        Me.lblWouldYouLikeToUpdate.TabIndex = 14
        Me.lblWouldYouLikeToUpdate.Text = "Would you like to update now?"
        '
        'lblVersionAvailable
        '
        Me.lblVersionAvailable.AutoSize = True
        Me.lblVersionAvailable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersionAvailable.Location = New System.Drawing.Point(18, 46)
        Me.lblVersionAvailable.Name = "lblVersionAvailable"
        Me.lblVersionAvailable.Size = New System.Drawing.Size(51, 15)
        Me.lblVersionAvailable.TabIndex = 13
        Me.lblVersionAvailable.Text = "SelvoTix "
        '
        'lblLatestVersion
        '
        Me.lblLatestVersion.AutoSize = True
        Me.lblLatestVersion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatestVersion.Location = New System.Drawing.Point(18, 20)
        Me.lblLatestVersion.Name = "lblLatestVersion"
        Me.lblLatestVersion.Size = New System.Drawing.Size(317, 17)
        Me.lblLatestVersion.TabIndex = 12
        Me.lblLatestVersion.Text = "A new version of SelvoTix DITA Tools is available: "
        '
        'btnUpdate
        '
        Me.btnUpdate.BackgroundImage = My.Resources.Resources.GoButtonBG
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdate.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.White
        Me.btnUpdate.Location = New System.Drawing.Point(43, 66)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(130, 34)
        Me.btnUpdate.TabIndex = 20
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'pnlSidebarDITAToolsUpdate
        '
        Me.pnlSidebarDITAToolsUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnlSidebarDITAToolsUpdate.Controls.Add(Me.PictureBox8)
        Me.pnlSidebarDITAToolsUpdate.Controls.Add(Me.LinkLabel7)
        Me.pnlSidebarDITAToolsUpdate.Controls.Add(Me.btnUpdate)
        Me.pnlSidebarDITAToolsUpdate.Location = New System.Drawing.Point(163, 2)
        Me.pnlSidebarDITAToolsUpdate.Name = "pnlSidebarDITAToolsUpdate"
        Me.pnlSidebarDITAToolsUpdate.Size = New System.Drawing.Size(239, 345)
        Me.pnlSidebarDITAToolsUpdate.TabIndex = 54
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(20, 27)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox8.TabIndex = 4
        Me.PictureBox8.TabStop = False
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Location = New System.Drawing.Point(40, 24)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(159, 17)
        Me.LinkLabel7.TabIndex = 3
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "DITA Tools Release Notes"
        '
        'pnlContentPrepInfo
        '
        Me.pnlContentPrepInfo.Controls.Add(Me.lblDone)
        Me.pnlContentPrepInfo.Controls.Add(Me.PictureBox11)
        Me.pnlContentPrepInfo.Controls.Add(Me.Label16)
        Me.pnlContentPrepInfo.Controls.Add(Me.LinkLabel11)
        Me.pnlContentPrepInfo.Controls.Add(Me.LinkLabel10)
        Me.pnlContentPrepInfo.Controls.Add(Me.Label15)
        Me.pnlContentPrepInfo.Controls.Add(Me.Label14)
        Me.pnlContentPrepInfo.Controls.Add(Me.Label13)
        Me.pnlContentPrepInfo.Controls.Add(Me.Label12)
        Me.pnlContentPrepInfo.Controls.Add(Me.Label1)
        Me.pnlContentPrepInfo.Location = New System.Drawing.Point(1137, 495)
        Me.pnlContentPrepInfo.Name = "pnlContentPrepInfo"
        Me.pnlContentPrepInfo.Size = New System.Drawing.Size(567, 347)
        Me.pnlContentPrepInfo.TabIndex = 55
        '
        'lblDone
        '
        Me.lblDone.AutoSize = True
        Me.lblDone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDone.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDone.ForeColor = System.Drawing.Color.Blue
        Me.lblDone.Location = New System.Drawing.Point(485, 17)
        Me.lblDone.Name = "lblDone"
        Me.lblDone.Size = New System.Drawing.Size(44, 19)
        Me.lblDone.TabIndex = 82
        Me.lblDone.Text = "Done"
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(530, 20)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox11.TabIndex = 81
        Me.PictureBox11.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(22, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(132, 306)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(354, 19)
        Me.Label16.TabIndex = 80
        Me.Label16.Text = "Steps in green indicate the use of DITA Tools in the step."
        '
        'LinkLabel11
        '
        Me.LinkLabel11.AutoSize = True
        Me.LinkLabel11.Location = New System.Drawing.Point(274, 222)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(84, 19)
        Me.LinkLabel11.TabIndex = 79
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "Read more..."
        '
        'LinkLabel10
        '
        Me.LinkLabel10.AutoSize = True
        Me.LinkLabel10.Location = New System.Drawing.Point(430, 181)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(84, 19)
        Me.LinkLabel10.TabIndex = 78
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Read more..."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(21, 216)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(248, 25)
        Me.Label15.TabIndex = 77
        Me.Label15.Text = "4. Load the files into Vasont."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(21, 175)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(404, 25)
        Me.Label14.TabIndex = 76
        Me.Label14.Text = "3. Copy the prepared files to the Vasont server."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(22, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(21, 131)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(356, 25)
        Me.Label13.TabIndex = 75
        Me.Label13.Text = "2. Convert files using SelvoTix DITA Tools."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(22, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(21, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(384, 25)
        Me.Label12.TabIndex = 73
        Me.Label12.Text = "1. Identify files to prepare with Map Crawler." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(343, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "What are the steps for Content Preparation?"
        '
        'pnlReleaseNotes
        '
        Me.pnlReleaseNotes.Controls.Add(Me.Label11)
        Me.pnlReleaseNotes.Controls.Add(Me.PictureBox12)
        Me.pnlReleaseNotes.Controls.Add(Me.WebBrowser2)
        Me.pnlReleaseNotes.Location = New System.Drawing.Point(1455, 430)
        Me.pnlReleaseNotes.Name = "pnlReleaseNotes"
        Me.pnlReleaseNotes.Size = New System.Drawing.Size(567, 347)
        Me.pnlReleaseNotes.TabIndex = 56
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(458, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 19)
        Me.Label11.TabIndex = 84
        Me.Label11.Text = "Done"
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(503, 14)
        Me.PictureBox12.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox12.TabIndex = 83
        Me.PictureBox12.TabStop = False
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(9, 3)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(528, 335)
        Me.WebBrowser2.TabIndex = 24
        '
        'picSelectionIndicator
        '
        Me.picSelectionIndicator.Image = CType(resources.GetObject("picSelectionIndicator.Image"), System.Drawing.Image)
        Me.picSelectionIndicator.Location = New System.Drawing.Point(304, 47)
        Me.picSelectionIndicator.Name = "picSelectionIndicator"
        Me.picSelectionIndicator.Size = New System.Drawing.Size(13, 10)
        Me.picSelectionIndicator.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSelectionIndicator.TabIndex = 57
        Me.picSelectionIndicator.TabStop = False
        '
        'btnPublishingAssistant
        '
        Me.btnPublishingAssistant.BackColor = System.Drawing.Color.White
        Me.btnPublishingAssistant.FlatAppearance.BorderSize = 0
        Me.btnPublishingAssistant.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPublishingAssistant.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPublishingAssistant.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPublishingAssistant.Location = New System.Drawing.Point(793, 29)
        Me.btnPublishingAssistant.Name = "btnPublishingAssistant"
        Me.btnPublishingAssistant.Size = New System.Drawing.Size(120, 55)
        Me.btnPublishingAssistant.TabIndex = 58
        Me.btnPublishingAssistant.Text = "Pub  Assist"
        Me.btnPublishingAssistant.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPublishingAssistant.UseVisualStyleBackColor = False
        '
        'pnlPubAssist
        '
        Me.pnlPubAssist.Controls.Add(Me.lblPublishProgress)
        Me.pnlPubAssist.Controls.Add(Me.ProgressBar1)
        Me.pnlPubAssist.Controls.Add(Me.chkZipOutput)
        Me.pnlPubAssist.Controls.Add(Me.btnProfileUpdate1)
        Me.pnlPubAssist.Controls.Add(Me.chkCleanOutput)
        Me.pnlPubAssist.Controls.Add(Me.btnDeleteAllProfiles)
        Me.pnlPubAssist.Controls.Add(Me.btnProfilesFileLoc)
        Me.pnlPubAssist.Controls.Add(Me.GroupBox10)
        Me.pnlPubAssist.Controls.Add(Me.lstProfiles)
        Me.pnlPubAssist.Controls.Add(Me.btnProfileGo)
        Me.pnlPubAssist.Controls.Add(Me.btnAddProfile1)
        Me.pnlPubAssist.Controls.Add(Me.btnDelSelProfile)
        Me.pnlPubAssist.Location = New System.Drawing.Point(294, 90)
        Me.pnlPubAssist.Name = "pnlPubAssist"
        Me.pnlPubAssist.Size = New System.Drawing.Size(567, 362)
        Me.pnlPubAssist.TabIndex = 59
        '
        'lblPublishProgress
        '
        Me.lblPublishProgress.AutoSize = True
        Me.lblPublishProgress.BackColor = System.Drawing.Color.Transparent
        Me.lblPublishProgress.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.lblPublishProgress.Location = New System.Drawing.Point(140, 342)
        Me.lblPublishProgress.Name = "lblPublishProgress"
        Me.lblPublishProgress.Size = New System.Drawing.Size(49, 15)
        Me.lblPublishProgress.TabIndex = 13
        Me.lblPublishProgress.Text = "Label23"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(30, 309)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(366, 23)
        Me.ProgressBar1.TabIndex = 14
        '
        'chkZipOutput
        '
        Me.chkZipOutput.AutoSize = True
        Me.chkZipOutput.Enabled = False
        Me.chkZipOutput.Location = New System.Drawing.Point(491, 243)
        Me.chkZipOutput.Name = "chkZipOutput"
        Me.chkZipOutput.Size = New System.Drawing.Size(243, 23)
        Me.chkZipOutput.TabIndex = 10
        Me.chkZipOutput.Text = "Zip Archive Output (set in Settings)"
        Me.chkZipOutput.UseVisualStyleBackColor = True
        Me.chkZipOutput.Visible = False
        '
        'btnProfileUpdate1
        '
        Me.btnProfileUpdate1.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProfileUpdate1.ForeColor = System.Drawing.Color.Black
        Me.btnProfileUpdate1.Location = New System.Drawing.Point(493, 197)
        Me.btnProfileUpdate1.Name = "btnProfileUpdate1"
        Me.btnProfileUpdate1.Size = New System.Drawing.Size(54, 34)
        Me.btnProfileUpdate1.TabIndex = 12
        Me.btnProfileUpdate1.Text = "Update"
        Me.btnProfileUpdate1.UseVisualStyleBackColor = True
        '
        'chkCleanOutput
        '
        Me.chkCleanOutput.AutoSize = True
        Me.chkCleanOutput.Location = New System.Drawing.Point(493, 264)
        Me.chkCleanOutput.Name = "chkCleanOutput"
        Me.chkCleanOutput.Size = New System.Drawing.Size(111, 23)
        Me.chkCleanOutput.TabIndex = 9
        Me.chkCleanOutput.Text = "Clean Output"
        Me.chkCleanOutput.UseVisualStyleBackColor = True
        Me.chkCleanOutput.Visible = False
        '
        'btnDeleteAllProfiles
        '
        Me.btnDeleteAllProfiles.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAllProfiles.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteAllProfiles.Location = New System.Drawing.Point(486, 65)
        Me.btnDeleteAllProfiles.Name = "btnDeleteAllProfiles"
        Me.btnDeleteAllProfiles.Size = New System.Drawing.Size(61, 34)
        Me.btnDeleteAllProfiles.TabIndex = 8
        Me.btnDeleteAllProfiles.Text = "Delete All"
        Me.btnDeleteAllProfiles.UseVisualStyleBackColor = True
        '
        'btnProfilesFileLoc
        '
        Me.btnProfilesFileLoc.Location = New System.Drawing.Point(486, 116)
        Me.btnProfilesFileLoc.Name = "btnProfilesFileLoc"
        Me.btnProfilesFileLoc.Size = New System.Drawing.Size(75, 23)
        Me.btnProfilesFileLoc.TabIndex = 7
        Me.btnProfilesFileLoc.Text = "Profiles"
        Me.btnProfilesFileLoc.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.btnExploreProd)
        Me.GroupBox10.Controls.Add(Me.btnExploreStaging)
        Me.GroupBox10.Controls.Add(Me.chkProduction)
        Me.GroupBox10.Controls.Add(Me.chkStaging)
        Me.GroupBox10.Controls.Add(Me.txtProfileStagingLoc1)
        Me.GroupBox10.Controls.Add(Me.Label22)
        Me.GroupBox10.Controls.Add(Me.txtProfilePubLoc1)
        Me.GroupBox10.Controls.Add(Me.txtProfileSource1)
        Me.GroupBox10.Controls.Add(Me.txtProfileName1)
        Me.GroupBox10.Controls.Add(Me.Label21)
        Me.GroupBox10.Controls.Add(Me.Label20)
        Me.GroupBox10.Controls.Add(Me.Label19)
        Me.GroupBox10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(21, 147)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(459, 133)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Profile Details"
        '
        'btnExploreProd
        '
        Me.btnExploreProd.Location = New System.Drawing.Point(310, 96)
        Me.btnExploreProd.Name = "btnExploreProd"
        Me.btnExploreProd.Size = New System.Drawing.Size(75, 23)
        Me.btnExploreProd.TabIndex = 18
        Me.btnExploreProd.Text = "Explore"
        Me.btnExploreProd.UseVisualStyleBackColor = True
        '
        'btnExploreStaging
        '
        Me.btnExploreStaging.Location = New System.Drawing.Point(310, 71)
        Me.btnExploreStaging.Name = "btnExploreStaging"
        Me.btnExploreStaging.Size = New System.Drawing.Size(75, 23)
        Me.btnExploreStaging.TabIndex = 17
        Me.btnExploreStaging.Text = "Explore"
        Me.btnExploreStaging.UseVisualStyleBackColor = True
        '
        'chkProduction
        '
        Me.chkProduction.AutoSize = True
        Me.chkProduction.Location = New System.Drawing.Point(389, 100)
        Me.chkProduction.Name = "chkProduction"
        Me.chkProduction.Size = New System.Drawing.Size(64, 17)
        Me.chkProduction.TabIndex = 16
        Me.chkProduction.Text = "Publish"
        Me.chkProduction.UseVisualStyleBackColor = True
        '
        'chkStaging
        '
        Me.chkStaging.AutoSize = True
        Me.chkStaging.Location = New System.Drawing.Point(389, 75)
        Me.chkStaging.Name = "chkStaging"
        Me.chkStaging.Size = New System.Drawing.Size(64, 17)
        Me.chkStaging.TabIndex = 15
        Me.chkStaging.Text = "Publish"
        Me.chkStaging.UseVisualStyleBackColor = True
        '
        'txtProfileStagingLoc1
        '
        Me.txtProfileStagingLoc1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProfileStagingLoc1.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfileStagingLoc1.Location = New System.Drawing.Point(58, 71)
        Me.txtProfileStagingLoc1.Name = "txtProfileStagingLoc1"
        Me.txtProfileStagingLoc1.ReadOnly = True
        Me.txtProfileStagingLoc1.Size = New System.Drawing.Size(250, 22)
        Me.txtProfileStagingLoc1.TabIndex = 14
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 74)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 13)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "Staging"
        '
        'txtProfilePubLoc1
        '
        Me.txtProfilePubLoc1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProfilePubLoc1.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfilePubLoc1.Location = New System.Drawing.Point(58, 97)
        Me.txtProfilePubLoc1.Name = "txtProfilePubLoc1"
        Me.txtProfilePubLoc1.ReadOnly = True
        Me.txtProfilePubLoc1.Size = New System.Drawing.Size(250, 22)
        Me.txtProfilePubLoc1.TabIndex = 10
        '
        'txtProfileSource1
        '
        Me.txtProfileSource1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProfileSource1.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfileSource1.Location = New System.Drawing.Point(58, 45)
        Me.txtProfileSource1.Name = "txtProfileSource1"
        Me.txtProfileSource1.ReadOnly = True
        Me.txtProfileSource1.Size = New System.Drawing.Size(327, 22)
        Me.txtProfileSource1.TabIndex = 8
        '
        'txtProfileName1
        '
        Me.txtProfileName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProfileName1.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfileName1.Location = New System.Drawing.Point(58, 19)
        Me.txtProfileName1.Name = "txtProfileName1"
        Me.txtProfileName1.ReadOnly = True
        Me.txtProfileName1.Size = New System.Drawing.Size(327, 22)
        Me.txtProfileName1.TabIndex = 5
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 100)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(31, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Prod"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(42, 13)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Source"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(36, 13)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Name"
        '
        'lstProfiles
        '
        Me.lstProfiles.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProfiles.Location = New System.Drawing.Point(17, 24)
        Me.lstProfiles.MultiSelect = False
        Me.lstProfiles.Name = "lstProfiles"
        Me.lstProfiles.Size = New System.Drawing.Size(463, 114)
        Me.lstProfiles.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstProfiles.TabIndex = 4
        Me.lstProfiles.UseCompatibleStateImageBehavior = False
        Me.lstProfiles.View = System.Windows.Forms.View.List
        '
        'btnProfileGo
        '
        Me.btnProfileGo.BackgroundImage = CType(resources.GetObject("btnProfileGo.BackgroundImage"), System.Drawing.Image)
        Me.btnProfileGo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProfileGo.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProfileGo.ForeColor = System.Drawing.Color.White
        Me.btnProfileGo.Location = New System.Drawing.Point(431, 298)
        Me.btnProfileGo.Name = "btnProfileGo"
        Me.btnProfileGo.Size = New System.Drawing.Size(113, 34)
        Me.btnProfileGo.TabIndex = 3
        Me.btnProfileGo.Text = "Publish >"
        Me.btnProfileGo.UseVisualStyleBackColor = True
        '
        'btnAddProfile1
        '
        Me.btnAddProfile1.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddProfile1.ForeColor = System.Drawing.Color.Black
        Me.btnAddProfile1.Location = New System.Drawing.Point(493, 153)
        Me.btnAddProfile1.Name = "btnAddProfile1"
        Me.btnAddProfile1.Size = New System.Drawing.Size(54, 34)
        Me.btnAddProfile1.TabIndex = 1
        Me.btnAddProfile1.Text = "Add"
        Me.btnAddProfile1.UseVisualStyleBackColor = True
        '
        'btnDelSelProfile
        '
        Me.btnDelSelProfile.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelSelProfile.ForeColor = System.Drawing.Color.Black
        Me.btnDelSelProfile.Location = New System.Drawing.Point(486, 24)
        Me.btnDelSelProfile.Name = "btnDelSelProfile"
        Me.btnDelSelProfile.Size = New System.Drawing.Size(61, 34)
        Me.btnDelSelProfile.TabIndex = 2
        Me.btnDelSelProfile.Text = "Delete Selected"
        Me.btnDelSelProfile.UseVisualStyleBackColor = True
        '
        'pnlSidebarPubAssist
        '
        Me.pnlSidebarPubAssist.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnlSidebarPubAssist.Controls.Add(Me.GroupBox9)
        Me.pnlSidebarPubAssist.Location = New System.Drawing.Point(889, 101)
        Me.pnlSidebarPubAssist.Name = "pnlSidebarPubAssist"
        Me.pnlSidebarPubAssist.Size = New System.Drawing.Size(239, 345)
        Me.pnlSidebarPubAssist.TabIndex = 60
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.LinkLabel14)
        Me.GroupBox9.Controls.Add(Me.PictureBox21)
        Me.GroupBox9.Controls.Add(Me.LinkLabel3)
        Me.GroupBox9.Controls.Add(Me.PictureBox20)
        Me.GroupBox9.Controls.Add(Me.LinkLabel12)
        Me.GroupBox9.Controls.Add(Me.PictureBox17)
        Me.GroupBox9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(220, 128)
        Me.GroupBox9.TabIndex = 71
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Help"
        '
        'LinkLabel14
        '
        Me.LinkLabel14.AutoSize = True
        Me.LinkLabel14.Location = New System.Drawing.Point(37, 88)
        Me.LinkLabel14.Name = "LinkLabel14"
        Me.LinkLabel14.Size = New System.Drawing.Size(95, 17)
        Me.LinkLabel14.TabIndex = 73
        Me.LinkLabel14.TabStop = True
        Me.LinkLabel14.Text = "How to Publish"
        '
        'PictureBox21
        '
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(17, 91)
        Me.PictureBox21.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox21.TabIndex = 72
        Me.PictureBox21.TabStop = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(36, 58)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(128, 17)
        Me.LinkLabel3.TabIndex = 71
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "How to edit a Profile"
        '
        'PictureBox20
        '
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(16, 61)
        Me.PictureBox20.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox20.TabIndex = 70
        Me.PictureBox20.TabStop = False
        '
        'LinkLabel12
        '
        Me.LinkLabel12.AutoSize = True
        Me.LinkLabel12.Location = New System.Drawing.Point(36, 28)
        Me.LinkLabel12.Name = "LinkLabel12"
        Me.LinkLabel12.Size = New System.Drawing.Size(142, 17)
        Me.LinkLabel12.TabIndex = 69
        Me.LinkLabel12.TabStop = True
        Me.LinkLabel12.Text = "How to create a Profile"
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(16, 31)
        Me.PictureBox17.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox17.TabIndex = 68
        Me.PictureBox17.TabStop = False
        '
        'pnlAddEditProfile
        '
        Me.pnlAddEditProfile.Controls.Add(Me.btnProfileCancel)
        Me.pnlAddEditProfile.Controls.Add(Me.btnProfileBrowseStaging)
        Me.pnlAddEditProfile.Controls.Add(Me.txtProfileStagingLoc)
        Me.pnlAddEditProfile.Controls.Add(Me.Label25)
        Me.pnlAddEditProfile.Controls.Add(Me.btnProfileBrowsePubLoc2)
        Me.pnlAddEditProfile.Controls.Add(Me.txtProfilePubLoc)
        Me.pnlAddEditProfile.Controls.Add(Me.btnProfileBrowseSource2)
        Me.pnlAddEditProfile.Controls.Add(Me.Label28)
        Me.pnlAddEditProfile.Controls.Add(Me.txtProfileSource)
        Me.pnlAddEditProfile.Controls.Add(Me.btnAddEditProfile)
        Me.pnlAddEditProfile.Controls.Add(Me.txtProfileName)
        Me.pnlAddEditProfile.Controls.Add(Me.Label27)
        Me.pnlAddEditProfile.Controls.Add(Me.Label26)
        Me.pnlAddEditProfile.Location = New System.Drawing.Point(1381, 434)
        Me.pnlAddEditProfile.Name = "pnlAddEditProfile"
        Me.pnlAddEditProfile.Size = New System.Drawing.Size(567, 358)
        Me.pnlAddEditProfile.TabIndex = 61
        '
        'btnProfileCancel
        '
        Me.btnProfileCancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProfileCancel.ForeColor = System.Drawing.Color.Black
        Me.btnProfileCancel.Location = New System.Drawing.Point(461, 290)
        Me.btnProfileCancel.Name = "btnProfileCancel"
        Me.btnProfileCancel.Size = New System.Drawing.Size(75, 34)
        Me.btnProfileCancel.TabIndex = 16
        Me.btnProfileCancel.Text = "Cancel"
        Me.btnProfileCancel.UseVisualStyleBackColor = True
        '
        'btnProfileBrowseStaging
        '
        Me.btnProfileBrowseStaging.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProfileBrowseStaging.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProfileBrowseStaging.Location = New System.Drawing.Point(495, 161)
        Me.btnProfileBrowseStaging.Name = "btnProfileBrowseStaging"
        Me.btnProfileBrowseStaging.Size = New System.Drawing.Size(41, 22)
        Me.btnProfileBrowseStaging.TabIndex = 15
        Me.btnProfileBrowseStaging.Text = "..."
        Me.btnProfileBrowseStaging.UseVisualStyleBackColor = True
        '
        'txtProfileStagingLoc
        '
        Me.txtProfileStagingLoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProfileStagingLoc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfileStagingLoc.Location = New System.Drawing.Point(19, 159)
        Me.txtProfileStagingLoc.Name = "txtProfileStagingLoc"
        Me.txtProfileStagingLoc.Size = New System.Drawing.Size(462, 25)
        Me.txtProfileStagingLoc.TabIndex = 14
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(16, 141)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(232, 17)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "Location of Web Server Staging folder"
        '
        'btnProfileBrowsePubLoc2
        '
        Me.btnProfileBrowsePubLoc2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProfileBrowsePubLoc2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProfileBrowsePubLoc2.Location = New System.Drawing.Point(495, 220)
        Me.btnProfileBrowsePubLoc2.Name = "btnProfileBrowsePubLoc2"
        Me.btnProfileBrowsePubLoc2.Size = New System.Drawing.Size(41, 22)
        Me.btnProfileBrowsePubLoc2.TabIndex = 11
        Me.btnProfileBrowsePubLoc2.Text = "..."
        Me.btnProfileBrowsePubLoc2.UseVisualStyleBackColor = True
        '
        'txtProfilePubLoc
        '
        Me.txtProfilePubLoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProfilePubLoc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfilePubLoc.Location = New System.Drawing.Point(19, 218)
        Me.txtProfilePubLoc.Name = "txtProfilePubLoc"
        Me.txtProfilePubLoc.Size = New System.Drawing.Size(462, 25)
        Me.txtProfilePubLoc.TabIndex = 10
        '
        'btnProfileBrowseSource2
        '
        Me.btnProfileBrowseSource2.CausesValidation = False
        Me.btnProfileBrowseSource2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProfileBrowseSource2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProfileBrowseSource2.Location = New System.Drawing.Point(495, 102)
        Me.btnProfileBrowseSource2.Name = "btnProfileBrowseSource2"
        Me.btnProfileBrowseSource2.Size = New System.Drawing.Size(41, 22)
        Me.btnProfileBrowseSource2.TabIndex = 9
        Me.btnProfileBrowseSource2.Text = "..."
        Me.btnProfileBrowseSource2.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(17, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 17)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "Name of Profile"
        '
        'txtProfileSource
        '
        Me.txtProfileSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProfileSource.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfileSource.Location = New System.Drawing.Point(19, 100)
        Me.txtProfileSource.Name = "txtProfileSource"
        Me.txtProfileSource.Size = New System.Drawing.Size(462, 25)
        Me.txtProfileSource.TabIndex = 8
        '
        'btnAddEditProfile
        '
        Me.btnAddEditProfile.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddEditProfile.ForeColor = System.Drawing.Color.Black
        Me.btnAddEditProfile.Location = New System.Drawing.Point(371, 289)
        Me.btnAddEditProfile.Name = "btnAddEditProfile"
        Me.btnAddEditProfile.Size = New System.Drawing.Size(75, 34)
        Me.btnAddEditProfile.TabIndex = 1
        Me.btnAddEditProfile.Text = "Add"
        Me.btnAddEditProfile.UseVisualStyleBackColor = True
        '
        'txtProfileName
        '
        Me.txtProfileName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProfileName.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfileName.Location = New System.Drawing.Point(19, 41)
        Me.txtProfileName.Name = "txtProfileName"
        Me.txtProfileName.Size = New System.Drawing.Size(462, 25)
        Me.txtProfileName.TabIndex = 5
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(17, 82)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(144, 17)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "Location of Source files"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(16, 200)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(251, 17)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Location of Web Server Production folder"
        '
        'Timer1
        '
        '
        'BackgroundWorker3
        '
        Me.BackgroundWorker3.WorkerReportsProgress = True
        '
        'frmHome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(1588, 865)
        Me.Controls.Add(Me.pnlDITAOTInstaller)
        Me.Controls.Add(Me.pnlSidebarHome)
        Me.Controls.Add(Me.pnlAddEditProfile)
        Me.Controls.Add(Me.pnlDitavalCreator)
        Me.Controls.Add(Me.pnlSidebarDitaval)
        Me.Controls.Add(Me.pnlSidebarDITAOT)
        Me.Controls.Add(Me.pnlSidebarPubAssist)
        Me.Controls.Add(Me.pnlPubAssist)
        Me.Controls.Add(Me.btnPublishingAssistant)
        Me.Controls.Add(Me.picSelectionIndicator)
        Me.Controls.Add(Me.pnlSidebarConvert)
        Me.Controls.Add(Me.pnlReleaseNotes)
        Me.Controls.Add(Me.btnGoContentPrep)
        Me.Controls.Add(Me.btnGoDITAOT)
        Me.Controls.Add(Me.lblFS)
        Me.Controls.Add(Me.lblWK)
        Me.Controls.Add(Me.picTALLENEXLogo)
        Me.Controls.Add(Me.btnGoDitaval)
        Me.Controls.Add(Me.pnlInfo)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.picHelp)
        Me.Controls.Add(Me.picSettingsIcon)
        Me.Controls.Add(Me.btnDITAVALCreator)
        Me.Controls.Add(Me.lblSettings)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnContentConvert)
        Me.Controls.Add(Me.btnDITAOTInstaller)
        Me.Controls.Add(Me.picButtonbar)
        Me.Controls.Add(Me.pnlHome)
        Me.Controls.Add(Me.lblAppTitle)
        Me.Controls.Add(Me.btnMinimize)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.picHeader)
        Me.Controls.Add(Me.pnlVasontPrep)
        Me.Controls.Add(Me.pnlDITAToolsUpdate)
        Me.Controls.Add(Me.pnlContentPrepInfo)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHome"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SelvoTix DITA Tools"
        Me.pnlDITAOTInstaller.ResumeLayout(False)
        Me.pnlDITAOTInstaller.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grpDITAOTUpdates.ResumeLayout(False)
        Me.grpDITAOTUpdates.PerformLayout()
        CType(Me.picImportantBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCoffee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHome.ResumeLayout(False)
        Me.pnlHome.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlVasontPrep.ResumeLayout(False)
        Me.pnlVasontPrep.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.picWaitLoader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDitavalCreator.ResumeLayout(False)
        Me.pnlExtensionMissing.ResumeLayout(False)
        Me.pnlExtensionMissing.PerformLayout()
        Me.gbOpenDitaval.ResumeLayout(False)
        Me.gbOpenDitaval.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSettingsIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picButtonbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInfo.ResumeLayout(False)
        Me.pnlInfo.PerformLayout()
        CType(Me.picGreenIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTALLENEXLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSidebarConvert.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSidebarDITAOT.ResumeLayout(False)
        Me.pnlSidebarDITAOT.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSidebarDitaval.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSidebarHome.ResumeLayout(False)
        Me.pnlSidebarHome.PerformLayout()
        Me.grpUpdates.ResumeLayout(False)
        Me.grpUpdates.PerformLayout()
        CType(Me.pbUpToDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDITAToolsUpdate.ResumeLayout(False)
        Me.pnlDITAToolsUpdate.PerformLayout()
        Me.pnlSidebarDITAToolsUpdate.ResumeLayout(False)
        Me.pnlSidebarDITAToolsUpdate.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlContentPrepInfo.ResumeLayout(False)
        Me.pnlContentPrepInfo.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlReleaseNotes.ResumeLayout(False)
        Me.pnlReleaseNotes.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSelectionIndicator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPubAssist.ResumeLayout(False)
        Me.pnlPubAssist.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.pnlSidebarPubAssist.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAddEditProfile.ResumeLayout(False)
        Me.pnlAddEditProfile.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class

Imports System
Imports System.IO.File
Imports System.IO
Imports System.Xml
Imports System.IO.Compression
Imports System.Net.Mail
Imports System.Runtime.InteropServices

Partial Public Class frmHome



    Private Sub frmHome_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' These three values are read before the header and button bar are resized below, so they
        ' use the designer heights, not the 25 and 62 set later in this method.
        Dim intTopOfPanels As Integer = picHeader.Height + picButtonbar.Height + pnlInfo.Height ''Calculate the y-axis location for the lower panels to start.
        Dim intTopOfSidePanels As Integer = picHeader.Height + picButtonbar.Height + pnlInfo.Height ''Calculate the y-axis location for the side panels (Options panels) to start.
        ' This is a shared property, so it turns off the cross-thread check for every control in
        ' the application, not only the progress bars.
        Control.CheckForIllegalCrossThreadCalls = False 'This prevents an exception for using progress bars.
        'Setting size and location of form
        Me.Width = 800 'set width for control buttons.
        Me.Height = 550 'set height for control buttons.
        Me.BackColor = Color.White
        ' Setting size and look of the header info
        With picHeader
            .Location = New Point(1, 1)
            .Height = 25
            ' With X at 1 and width Me.Width - 2, a 1 pixel margin is left on each side: 800 - 2 =
            ' 798 pixels.
            .Width = Me.Width - 2
            .BackColor = Color.FromArgb(58, 67, 83)
            .BackgroundImage = My.Resources.gears_16x16_8
            .BackgroundImageLayout = ImageLayout.None
        End With
        'Setting the size and look of the main button bar
        With picButtonbar
            ' Y of 25 is the header height set just above; if the header height changes, move this
            ' bar with it.
            .Location = New Point(1, 25)
            .Height = 62
            .Width = Me.Width - 2
            .BackColor = Color.FromArgb(58, 67, 83)
        End With
        'HEADER
        picTALLENEXLogo.Location = New Point(625, 45)
        With lblWK
            .Location = New Point(660, 45)
            .BackColor = Color.FromArgb(58, 67, 83)
            .ForeColor = Color.White
        End With
        With lblFS
            .Location = New Point(665, 64)
            .BackColor = Color.FromArgb(58, 67, 83)
            .ForeColor = Color.FromArgb(66, 104, 190)
        End With

        'BODY
        'Setting dimensions and appearance of the info panel.
        With pnlInfo
            ' 87 is the header height plus the button bar height: 25 + 62.
            .Location = New Point(1, 87)
            .Width = Me.Width - 2
        End With
        With lblInfoHeading
            .ForeColor = Color.FromArgb(49, 109, 30)
            .Location = New Point(79, 19)
            .Text = "Welcome to SelvoTix DITA Tools"
        End With
        With lblInfoDesc
            .Location = New Point(79, 41)
            .Text = "SelvoTix DITA Tools is designed to make working with certain aspects of your DITA content easier!"
        End With
        'FOOTER
        'Setting dimensions and appearance of status strip.
        With StatusStrip1
            .BackColor = Color.FromArgb(58, 67, 83)
            ' Anchors the strip to the bottom edge: Y = 550 minus the strip's own height.
            .Location = New Point(1, Me.Height - StatusStrip1.Height)
        End With
        'Setting dimensions and appearnce of the version info
        With StripStatusVersion
            .Text = "Current Version: " & Application.ProductVersion & "                    "
            .ForeColor = Color.White
        End With

        'Hide Images and buttons
        picGreenIcon.Image = ImageList1.Images(0) 'Setting the image with the sidebar
        btnGoDitaval.Visible = False 'Hide Go/Convert button.
        btnGoContentPrep.Visible = False
        btnGoDITAOT.Visible = False
        picSelectionIndicator.Visible = False 'Hide arrow that points down and shows which menu button is selected.
        'Display Main Menu Options
        ' Setting the size and look of the existing side menu of options.
        With pnlSidebarHome
            ' Every sidebar is right-aligned using the width of pnlSidebarConvert, so all sidebars
            ' are expected to share that width to line up with the form edge.
            .Location = New Point(Me.Width - pnlSidebarConvert.Width - 1, 162)
            .Height = 366
            .Visible = True 'Show the Options panel that alters with main menu buttons.
        End With
        'Hide panels when application loads.
        pnlDITAOTInstaller.Visible = False
        pnlDITAToolsUpdate.Visible = False
        pnlDitavalCreator.Visible = False
        pnlVasontPrep.Visible = False
        pnlReleaseNotes.Visible = False
        pnlPubAssist.Visible = False
        pnlSidebarConvert.Visible = False
        pnlSidebarDITAOT.Visible = False
        pnlSidebarDitaval.Visible = False
        pnlSidebarDITAToolsUpdate.Visible = False
        pnlSidebarPubAssist.Visible = False

        'Set the column titles for the list view of profiles
        With lstProfiles
            ' The four columns add up to 700 pixels: 250 + 150 * 3.
            .Columns.Add("Profile", 250, HorizontalAlignment.Left)
            .Columns.Add("Source Location", 150, HorizontalAlignment.Left)
            .Columns.Add("Staging Location", 150, HorizontalAlignment.Left)
            .Columns.Add("Production Location", 150, HorizontalAlignment.Left)
        End With

        'Controlling the control box buttons at the top of the form.
        With btnClose
            ' Close sits at 800 - 50 = 750 and Minimize at 800 - 74 = 726, 24 pixels apart.
            .Location = New Point(Me.Width - 50, 1)
            .BackgroundImage = My.Resources.btn_Close
            .BackgroundImageLayout = ImageLayout.Center
            .FlatAppearance.BorderSize = 0
            .BackColor = Color.FromArgb(58, 67, 83)
        End With
        With btnMinimize
            .Location = New Point(Me.Width - 74, 1)
            .BackgroundImage = My.Resources.btn_Minimize
            .BackgroundImageLayout = ImageLayout.Center
            .FlatAppearance.BorderSize = 0
            .BackColor = Color.FromArgb(58, 67, 83)
        End With
        ' Setting the look and location of the Settings and Help Icons in the top bar.
        With lblSettings
            .Location = New Point(600, 5)
            .BackColor = Color.FromArgb(58, 67, 83)
        End With
        picSettingsIcon.Location = New Point(585, 7)
        With lblHelp
            .Location = New Point(675, 5)
            .BackColor = Color.FromArgb(58, 67, 83)
        End With
        picHelp.Location = New Point(660, 7)

        'Controlling the look of buttons.
        'GO buttons
        With btnDownloadDITAOT
            .BackgroundImage = My.Resources.GoButtonBG
            .ForeColor = Color.White
        End With
        'Controlling the Look of the lblAppTitle Letters 
        With lblAppTitle
            .ForeColor = Color.White
            .BackColor = Color.FromArgb(58, 67, 83)
            .Location = New Point(30, 4)
        End With
        'Controlling the look of the main menu buttons
        With btnDITAOTInstaller
            .Location = New Point(5, 25)
            .ForeColor = Color.White
            .BackColor = Color.FromArgb(58, 67, 83)
            .Image = My.Resources.DITA_OT_Button
        End With
        With btnContentConvert
            .Location = New Point(130, 25)
            .ForeColor = Color.White
            .BackColor = Color.FromArgb(58, 67, 83)
            .Image = My.Resources.Convert_white
        End With
        With btnDITAVALCreator
            .Location = New Point(255, 25)
            .ForeColor = Color.White
            .BackColor = Color.FromArgb(58, 67, 83)
            .Image = My.Resources.Funnels_white
        End With
        'Publishing Assistant is currently hidden as we are not publishing from the tool (only sending to server)
        With btnPublishingAssistant
            .Location = New Point(380, 25)
            .ForeColor = Color.White
            .BackColor = Color.FromArgb(58, 67, 83)
            .Visible = False
        End With

        ' Setting main pnlHome dimensions
        With pnlDITAOTInstaller 'Need four panels for main menu for resize() function to work otherwise panel is overlapped
            ' The tool panels are parked hidden at X 500; each menu click moves its panel to X 1
            ' when showing it.
            .Width = Me.Width - 2
            .Location = New Point(500, 33)
            .Visible = False
        End With
        With pnlVasontPrep
            .Width = Me.Width - 2
            .Location = New Point(500, 33)
            .Visible = False
        End With
        With pnlDITAToolsUpdate
            .Width = Me.Width - 2
            .Location = New Point(500, 33)
            .Visible = False
        End With
        With pnlContentPrepInfo
            .Location = New Point(500, intTopOfPanels)
            .Visible = False
        End With
        With pnlAddEditProfile
            .Location = New Point(500, intTopOfPanels)
            .Visible = False
        End With

        'Hiding pieces until they are ready
        btnCheckforDITAOTUpdate.Visible = False 'Temporarily hiding the button until the option to check for update is complete

        'Home Page WebBrowser
        With pnlHome
            .Visible = True
            ' Sits 34 pixels below the top of the side panels.
            .Location = New Point(1, intTopOfSidePanels + 34)
        End With
        'Resizing the webbrowser control to keep it inside the panel.
        wbHome.Width = pnlHome.Width - 6


        'Load default locations if available
        txtLocationOfConvertFiles.Text = My.Settings.ContentLoadLocation
        txtDitavalName.Text = My.Settings.DitavalsLocation
        'Load the location of the DITA Development Folder.
        frmSettings.txtDevFolder.Text = My.Settings.DevFolderLocation

        'Load the location of the ZIP Archives if I have an existing value defined, otherwise load a sensible default.
        If My.Settings.ZipArchiveLocation = "" Then
            My.Settings.ZipArchiveLocation = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\DITA Tools Archives" & "\"
        End If
        frmSettings.txtZipArchiveLocation.Text = My.Settings.ZipArchiveLocation

        ' Load the previous profiles
        Dim objProfileFile As New Windows.Forms.RichTextBox
        ' Each profile is a block of five lines: a "--" line, then name, source, staging and
        ' production location. For example "--", "Manual", "S1", "S2", "S3" gives one row with
        ' those four columns.
        If My.Computer.FileSystem.FileExists(Application.UserAppDataPath & "\profiles.txt") Then
            objProfileFile.Text = System.IO.File.ReadAllText(Application.UserAppDataPath & "\profiles.txt")
            ' For Each gives no index, so i tracks the position of the current line to reach the
            ' four lines after each "--".
            Dim i As Int32 = 0
            For Each line As String In objProfileFile.Lines
                ' Each "--" line must be followed by at least four more lines; a shorter last
                ' block makes Lines(i + n) throw and stops the load there. A data line that is
                ' exactly "--" is read as the start of a new block.
                If line = "--" Then
                    Dim profileItem As New ListViewItem
                    profileItem.Text = objProfileFile.Lines(i + 1)
                    profileItem.SubItems.Add(objProfileFile.Lines(i + 2))
                    profileItem.SubItems.Add(objProfileFile.Lines(i + 3))
                    profileItem.SubItems.Add(objProfileFile.Lines(i + 4))
                    lstProfiles.Items.Add(profileItem)
                End If
                i = i + 1
            Next
        End If

        'Hiding the progress bar and text label until they are needed.
        progbarCheckUpdate.Visible = False
        lblProgressPercent.Visible = False
        lblCheckingForUpdate.Visible = False
        pbUpToDate.Visible = False 'this picturebox contains the exclamation point which should not appear before the progress bar.

        ' Centering comes last so it uses the final 800 x 550 size.
        CenterToScreen() 'Load the form in the center of the screen

        If My.Settings.OnStartup_CheckUpdates = "Yes" Then
            CheckForAllUpdates()
        End If


    End Sub
    'Checks for updates of the DITA-OT installer and of this tool.
    Private Sub CheckForAllUpdates()
        ' Both checks share one positional order: current version, setup.exe URL, versioninfo.txt
        ' URL, local temp file.
        Dim strPathToCurrentVersionTxtDITAOT As String = "C:\DITA-OT\DITA-OT-TALLENEX\tallenex_version.txt" '-- Hardcoded so that we always check the current DITA-OT location saved by the DITA-OT Installer, even if the DITA-OT installation is moved.
        Dim strLookHereForAvailableVersion As String = "http://docs.example/Help/SelvoTix_Tools/DITAOTInstaller/release/setup.exe"
        Dim strGetNewVersionInfoFromHere As String = "http://docs.example/Help/SelvoTix_Tools/DITAOTInstaller/release/versioninfo.txt"
        Dim strPathToVersionTxtDITAOT As String = "C:\temp\DITA-OT_versioninfo.txt"
        CheckForNewVersionOfDITAOTInstaller(strPathToCurrentVersionTxtDITAOT, strLookHereForAvailableVersion, strGetNewVersionInfoFromHere, strPathToVersionTxtDITAOT)

        ' For the tool itself the first argument is the application version string, not a file
        ' path as in the installer check above.
        strPathToCurrentVersionTxtDITAOT = Application.ProductVersion
        ' The two URL variables swap meaning in this second call, but the positional arguments
        ' still match the first call: setup.exe second, versioninfo.txt third.
        strGetNewVersionInfoFromHere = "http://docs.example/Help/SelvoTix_Tools/RalleVan/release/setup.exe"
        strLookHereForAvailableVersion = "http://docs.example/Help/SelvoTix_Tools/RalleVan/release/versioninfo.txt"
        strPathToVersionTxtDITAOT = "C:\temp\versioninfo.txt"

        CheckForNewVersionOfDITATools(strPathToCurrentVersionTxtDITAOT, strGetNewVersionInfoFromHere, strLookHereForAvailableVersion, strPathToVersionTxtDITAOT)


    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        My.Settings.Save() ' End skips the save in Main, so the locations are kept here
        End
    End Sub

    Private Sub btnClose_MouseEnter(sender As Object, e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.BackgroundImage = My.Resources.btn_Close_Hover
        Me.Cursor = Cursors.Hand 'Changing cursor to look like a pointed hand.
    End Sub

    Private Sub btnMinimize_Click(sender As System.Object, e As System.EventArgs) Handles btnMinimize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnMinimize_MouseEnter(sender As Object, e As System.EventArgs) Handles btnMinimize.MouseEnter
        btnMinimize.BackgroundImage = My.Resources.btn_Minimize_Hover
    End Sub

    Private Sub frmHome_LocationChanged(sender As Object, e As System.EventArgs) Handles Me.LocationChanged

        ' Keeps the help window docked to the right edge of this form, with a 1 pixel gap.
        frmHelp.Location = New Point(Location.X + Me.Width + 1, Location.Y)
    End Sub
    'This code is intentionally duplicated in portions to allow dragging on multiple areas
    Private Sub frmHome_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If
    End Sub

    Private Sub frmHome_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If IsFormBeingDragged Then
            Dim Pnt As Point
            ' The form moves by the cursor's offset from the press point, so the same spot stays
            ' under the cursor. For example, pressing at X 100 and moving to X 110 shifts the form
            ' 10 pixels right.
            Pnt.X = Location.X + (e.X - MouseDwnX)
            Pnt.Y = Location.Y + (e.Y - MouseDwnY)
            Location = Pnt
        End If
    End Sub

    Private Sub frmHome_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Only a left-button release ends the drag, matching the left-button press that starts it.
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If
    End Sub

    ''' <summary>
    ''' The header covers the top of the form, so it needs its own drag handlers. Only offsets from
    ''' the press point are used, so coordinates relative to the header work the same way as form
    ''' coordinates.
    ''' </summary>
    Private Sub picHeader_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles picHeader.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If
    End Sub

    Private Sub picHeader_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles picHeader.MouseMove
        If IsFormBeingDragged Then
            Dim Pnt As Point
            Pnt.X = Location.X + (e.X - MouseDwnX)
            Pnt.Y = Location.Y + (e.Y - MouseDwnY)
            Location = Pnt
        End If
    End Sub

    Private Sub picHeader_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles picHeader.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If
    End Sub
    '---------------

    Private Sub btnDITAOTInstaller_Click(sender As System.Object, e As System.EventArgs) Handles btnDITAOTInstaller.Click
        ' Recomputed on each click from the current control heights.
        Dim intTopOfPanels As Integer = picHeader.Height + picButtonbar.Height + pnlInfo.Height 'Calculate the y-axis location for the lower panels to start.
        Dim intHeightOfPanels As Integer = Me.Height - picHeader.Height - picButtonbar.Height - pnlInfo.Height - StatusStrip1.Height 'Calculate the height of the lower panels.
        Dim intTopOfSidePanels As Integer = picHeader.Height + picButtonbar.Height + pnlInfo.Height 'Calculate the y-axis location for the side panels (Options panels) to start.

        'Hide all other panels
        pnlHome.Visible = False
        pnlDitavalCreator.Visible = False
        pnlVasontPrep.Visible = False
        pnlDITAToolsUpdate.Visible = False
        pnlPubAssist.Visible = False
        pnlAddEditProfile.Visible = False
        pnlSidebarConvert.Visible = False
        pnlSidebarDitaval.Visible = False
        pnlSidebarDITAToolsUpdate.Visible = False
        pnlSidebarHome.Visible = False
        pnlSidebarPubAssist.Visible = False


        'Display the Selection Indicator
        With picSelectionIndicator
            ' Indicator X positions sit under each menu button: 57, 184, 307 and 435 for buttons
            ' at 5, 130, 255 and 380.
            .Location = New Point(57, 77)
            .Visible = True
            .BringToFront()
        End With


        'Display Options Side Menu
        ' Setting the size and look of the existing side menu of options.
        With pnlSidebarDITAOT
            ' All sidebars occupy the same rectangle, so only the sidebar of the chosen tool may
            ' stay visible.
            .Location = New Point(Me.Width - pnlSidebarConvert.Width - 1, intTopOfPanels)
            .Height = intHeightOfPanels
            .Visible = True 'Show the Options panel that alters with main menu buttons.
            .BringToFront()
        End With
        'Display Main PANEL
        picGreenIcon.Image = ImageList1.Images(0)  'Setting the Green icon on the main panel with selected image

        'Setting main pnlHome dimensions
        With pnlDITAOTInstaller 'Need four panels for main menu for resize() function to work otherwise panel is overlapped
            .Visible = True
            .Location = New Point(1, intTopOfSidePanels)
        End With
        picImportantBlue.Visible = False
        picCoffee.Visible = False
        txtNewDITAOTVersion.Visible = False
        lblNoDITAOTFound.Visible = False
        btnDownloadDITAOT.Visible = False
        ' 60 pixels is the collapsed height; the branch below grows it to 186 to fit the download
        ' button and the notice.
        grpDITAOTUpdates.Size = New Size(526, 60)
        lblInfoHeading.Text = "DITA-OT-TALLENEX Installer"
        lblInfoDesc.Text = "Install DITA-OT-TALLENEX Installer locally to publish your DITA content to WebHelp and PDF!"
        With btnGoDITAOT
            .Location = New Point(Me.Width - 160, 102)
            .Visible = True
        End With
        btnGoDitaval.Visible = False
        btnGoContentPrep.Visible = False

        'Show the installed DITA-OT version, or offer the download when none is found.
        If My.Computer.FileSystem.FileExists(DITAOTLocalSuggestedLocation & "\tallenex_version.txt") Then
            Dim strVersionFile As String = DITAOTLocalSuggestedLocation & "\tallenex_version.txt"
            Using objVersionReader As New System.IO.StreamReader(strVersionFile)
                ' Only the first line of the version file is used as the version.
                CurrentVersionText = objVersionReader.ReadLine()
                If lblCurrentDITAVersion.Text <> "Your current version: " & CurrentVersionText Then
                    lblCurrentDITAVersion.Text = "Your current version: " & CurrentVersionText
                End If
            End Using
        Else
            If lblCurrentDITAVersion.Text <> "Your current version is: None Found" Then
                lblCurrentDITAVersion.Text = "Your current version is: None Found"
            End If
            ' With nothing installed there is no version to compare, so the update check is
            ' disabled and the download is offered instead.
            btnCheckforDITAOTUpdate.Enabled = False
            btnDownloadDITAOT.Visible = True
            grpDITAOTUpdates.Size = New Size(526, 186)
            With lblNoDITAOTFound
                .Text = "Unable to locate a version of DITA-OT Installer." & vbCrLf & "Please download the latest version."
                .Visible = True
            End With
            picCoffee.Visible = False
            picImportantBlue.Visible = True
        End If
    End Sub

    Private Sub btnDITAOTInstaller_MouseEnter(sender As Object, e As System.EventArgs) Handles btnDITAOTInstaller.MouseEnter
        btnDITAOTInstaller.BackColor = Color.FromArgb(78, 86, 101)
        Me.Cursor = Cursors.Hand 'Changing cursor to look like a pointed hand.
    End Sub

    Private Sub btnDITAOTInstaller_MouseLeave(sender As Object, e As System.EventArgs) Handles btnDITAOTInstaller.MouseLeave
        btnDITAOTInstaller.BackColor = Color.FromArgb(58, 67, 83)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnContentConvert_Click(sender As System.Object, e As System.EventArgs) Handles btnContentConvert.Click
        Dim intTopOfPanels As Integer = picHeader.Height + picButtonbar.Height + pnlInfo.Height 'Calculate the y-axis location for the lower panels to start.
        Dim intHeightOfPanels As Integer = Me.Height - picHeader.Height - picButtonbar.Height - pnlInfo.Height - StatusStrip1.Height 'Calculate the height of the lower panels.
        Dim intTopOfSidePanels As Integer = picHeader.Height + picButtonbar.Height + pnlInfo.Height 'Calculate the y-axis location for the side panels (Options panels) to start.
        'Display the Options Side Menu
        ' Setting the size and look of the existing side menu of options.
        With pnlSidebarConvert
            .Location = New Point(Me.Width - pnlSidebarConvert.Width - 1, intTopOfPanels)
            .Height = intHeightOfPanels
            .Visible = True 'Show the Options panel that alters with main menu buttons.
            ' Sidebars share one rectangle; BringToFront puts this one above the others.
            .BringToFront()
        End With


        'Setting the image we want with the panel location
        'Hide all other sidebar panels under main menu
        picGreenIcon.Image = ImageList1.Images(1)
        pnlHome.Visible = False
        pnlDITAOTInstaller.Visible = False
        pnlDitavalCreator.Visible = False
        pnlDITAToolsUpdate.Visible = False
        pnlPubAssist.Visible = False
        pnlAddEditProfile.Visible = False
        pnlSidebarDITAOT.Visible = False
        pnlSidebarDitaval.Visible = False
        pnlSidebarDITAToolsUpdate.Visible = False
        pnlSidebarHome.Visible = False
        pnlSidebarPubAssist.Visible = False

        'Setting main pnlVasontPrep dimensions
        With pnlVasontPrep
            .Visible = True
            .Location = New Point(1, intTopOfSidePanels)
        End With
        picWaitLoader.Visible = False
        lblPleaseWait.Visible = False
        lblInfoHeading.Text = "Vasont Content Preparation"
        lblInfoDesc.Text = "Easily convert your DITA content for loading into Vasont!"
        With btnGoContentPrep
            .Location = New Point(Me.Width - 160, 102)
            .Visible = False
        End With
        btnGoDitaval.Visible = False
        btnGoDITAOT.Visible = False

        'Displaying selection indicator
        With picSelectionIndicator
            .Location = New Point(184, 77) 'newX, newY
            .Visible = True
            .BringToFront()
        End With
    End Sub

    Private Sub btnContentConvert_MouseEnter(sender As Object, e As System.EventArgs) Handles btnContentConvert.MouseEnter
        btnContentConvert.BackColor = Color.FromArgb(78, 86, 101)
        Me.Cursor = Cursors.Hand 'Changing cursor to look like a pointed hand.
    End Sub

    Private Sub btnContentConvert_MouseLeave(sender As Object, e As System.EventArgs) Handles btnContentConvert.MouseLeave
        btnContentConvert.BackColor = Color.FromArgb(58, 67, 83)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnDITAVALCreator_Click(sender As System.Object, e As System.EventArgs) Handles btnDITAVALCreator.Click
        Dim intTopOfPanels As Integer = picHeader.Height + picButtonbar.Height + pnlInfo.Height 'Calculate the y-axis location for the lower panels to start.
        Dim intHeightOfPanels As Integer = Me.Height - picHeader.Height - picButtonbar.Height - pnlInfo.Height - StatusStrip1.Height 'Calculate the height of the lower panels.
        Dim intTopOfSidePanels As Integer = picHeader.Height + picButtonbar.Height + pnlInfo.Height 'Calculate the y-axis location for the side panels (Options panels) to start.

        'Hide all Options Panels other than current one.
        pnlHome.Visible = False
        pnlDITAOTInstaller.Visible = False
        pnlVasontPrep.Visible = False
        pnlPubAssist.Visible = False
        pnlAddEditProfile.Visible = False
        pnlSidebarDITAOT.Visible = False
        pnlSidebarConvert.Visible = False
        pnlSidebarDITAToolsUpdate.Visible = False
        pnlSidebarHome.Visible = False
        pnlSidebarPubAssist.Visible = False
        pnlDITAToolsUpdate.Visible = False

        'Show Options Menu
        ' Setting the size and look of the existing side menu of options.
        With pnlSidebarDitaval
            .Location = New Point(Me.Width - pnlSidebarConvert.Width - 1, intTopOfPanels)
            .Height = intHeightOfPanels
            .Visible = True 'Show the Options panel that alters with main menu buttons.
            .BringToFront()
        End With
        'Show Extension Missing Label
        With pnlExtensionMissing
            .Location = New Point(pnlDitavalCreator.Width + 5, 99)
            .Visible = True
        End With
        Dim tmpLocOfDitavals As String = My.Settings.DitavalsLocation
        ' An empty setting falls back to the root of drive C.
        If tmpLocOfDitavals <> "" Then
            txtDitavalName.Text = tmpLocOfDitavals
        Else
            txtDitavalName.Text = "C:\"
        End If
        picGreenIcon.Image = ImageList1.Images(2)  'Setting the Green icon on the main panel with selected image
        With pnlDitavalCreator 'Need four panels for main menu for resize() function to work otherwise panel is overlapped
            .Visible = True
            .Location = New Point(1, intTopOfSidePanels)
        End With
        lblInfoHeading.Text = "DITAVAL Creator"
        lblInfoDesc.Text = "Create a DITAVAL file for filtering content in your XML transformations!"
        With btnGoDitaval
            .Location = New Point(Me.Width - 160, 102)
            .Visible = False
        End With
        btnGoContentPrep.Visible = False
        btnGoDITAOT.Visible = False
        With btnCreateDitaval
            .BackgroundImage = My.Resources.GoButtonBG
            .BackgroundImageLayout = ImageLayout.Stretch
        End With
        With pnlVasontPrep
            picWaitLoader.Visible = False
            lblPleaseWait.Visible = False
        End With
        gbOpenDitaval.Visible = False


        'Add columns to the listview
        If lvFilters.Columns.Count = 0 Then
            With lvFilters
                .Columns.Add("action", 75, HorizontalAlignment.Left)
                .Columns.Add("attribute", 75, HorizontalAlignment.Left)
                .Columns.Add("value", 200, HorizontalAlignment.Left)
            End With
        End If


        'Display the Selection Indicator
        With picSelectionIndicator
            .Location = New Point(307, 77)
            .Visible = True
            .BringToFront()
        End With

    End Sub

    Private Sub btnPubAssist_Click(sender As System.Object, e As System.EventArgs) Handles btnPublishingAssistant.Click
        Dim intTopOfPanels As Integer = picHeader.Height + picButtonbar.Height + pnlInfo.Height 'Calculate the y-axis location for the lower panels to start.
        Dim intHeightOfPanels As Integer = Me.Height - picHeader.Height - picButtonbar.Height - pnlInfo.Height - StatusStrip1.Height 'Calculate the height of the lower panels.
        Dim intTopOfSidePanels As Integer = picHeader.Height + picButtonbar.Height + pnlInfo.Height 'Calculate the y-axis location for the side panels (Options panels) to start.


        btnProfilesFileLoc.Visible = False
        lblPublishProgress.Visible = False
        ProgressBar1.Visible = False

        'Hide all Options Panels other than current one.
        pnlHome.Visible = False
        pnlDITAOTInstaller.Visible = False
        pnlVasontPrep.Visible = False
        pnlDitavalCreator.Visible = False
        pnlPubAssist.Visible = True
        pnlAddEditProfile.Visible = False
        pnlSidebarDITAOT.Visible = False
        pnlSidebarConvert.Visible = False
        pnlSidebarDITAToolsUpdate.Visible = False
        pnlSidebarHome.Visible = False
        pnlSidebarDitaval.Visible = False
        pnlDITAToolsUpdate.Visible = False

        'Show Options Menu
        ' Setting the size and look of the existing side menu of options.
        With pnlSidebarPubAssist
            .Location = New Point(Me.Width - pnlSidebarConvert.Width - 1, intTopOfPanels)
            .Height = intHeightOfPanels
            .Visible = True 'Show the Options panel that alters with main menu buttons.
            .BringToFront()
        End With
        'Show the Publishing Assistant panel
        With pnlPubAssist
            .Visible = True
            .Location = New Point(1, intTopOfSidePanels)
        End With
        'Show Extension Missing Label
        With pnlExtensionMissing
            .Location = New Point(pnlDitavalCreator.Width + 5, 99)
            .Visible = True
        End With
        With picSelectionIndicator  ' moving indicator to publishing assistant
            .Visible = True
            .BringToFront()
            ' The loop stops only when X equals 435 exactly. The other handlers leave X at 57, 184
            ' or 307, all below it.
            Do Until picSelectionIndicator.Location.X = 435
                picSelectionIndicator.Location = New Point(picSelectionIndicator.Location.X + 1, 77)
            Loop
        End With

        'Set the Go button to the bottom left of the window
        With btnGoContentPrep
            .Location = New Point(Me.Width - 160, 102)
            .Visible = False
        End With
        btnGoDitaval.Visible = False
        btnGoDITAOT.Visible = False
        picGreenIcon.Image = ImageList1.Images(5)
        lblInfoHeading.Text = "Pub Assist"
        lblInfoDesc.Text = "Easily publish your transformed content to the SelvoTix Web Server!"
        ' The publishing choices are reset on every visit: no target server chosen, and zipped
        ' output on.
        chkProduction.Checked = False
        chkStaging.Checked = False
        chkZipOutput.Checked = True
    End Sub

    Private Sub btnDITAVALCreator_MouseEnter(sender As Object, e As System.EventArgs) Handles btnDITAVALCreator.MouseEnter
        btnDITAVALCreator.BackColor = Color.FromArgb(78, 86, 101)
        Me.Cursor = Cursors.Hand 'Changing cursor to look like a pointed hand.
    End Sub

    Private Sub btnDITAVALCreator_MouseLeave(sender As Object, e As System.EventArgs) Handles btnDITAVALCreator.MouseLeave
        btnDITAVALCreator.BackColor = Color.FromArgb(58, 67, 83)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub picHome_Installer_Click(sender As Object, e As EventArgs)
        pnlDITAOTInstaller.Visible = False
        pnlHome.Visible = True
    End Sub
    'No longer used because we have a stock help file to display.
    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Dim strURL As String = Help_DITAOT
        Dim objURI As Uri
        If Uri.IsWellFormedUriString(strURL, UriKind.Absolute) Then
            objURI = New Uri(strURL)
            frmHelp.WebBrowser1.Url = objURI
        End If

        'This sets the location of the help form to the side of this form.
        frmHelp.Location = New Point(Location.X + Me.Width + 1, Location.Y)
        frmHelp.Show()
    End Sub

    Private Sub LinkLabelCopy_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelCopy.LinkClicked
        System.Diagnostics.Process.Start(WIKI_DitaOt) 'Go to the WIKI page for DITA-OT-TALLENEX Installer
    End Sub

    Private Sub btnDownloadDITAOT_Click(sender As Object, e As EventArgs) Handles btnDownloadDITAOT.Click
        ' Opens the server location with the default handler for that address.
        System.Diagnostics.Process.Start(LocationOfDitaOtOnServer)
    End Sub

    Private Sub btnCheckforDITAOTUpdate_Click(sender As Object, e As EventArgs) Handles btnCheckforDITAOTUpdate.Click
        ' Same fixed paths as in CheckForAllUpdates; keep the two in step.
        Dim strPathToCurrentVersionTxtDITAOT As String = "C:\DITA-OT\DITA-OT-TALLENEX\tallenex_version.txt" '-- Hardcoded so that we always check the current DITA-OT location saved by the DITA-OT Installer, even if the DITA-OT installation is moved.
        Dim strPathToVersionTxtDITAOT As String = "C:\temp\DITA-OT_versioninfo.txt"
        CheckForNewVersionOfDITAOTInstaller(strPathToCurrentVersionTxtDITAOT, LocationOfDitaOtOnServer, LocationOfDitaOtVersionOnServer, strPathToVersionTxtDITAOT)
    End Sub
End Class

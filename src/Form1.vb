Imports System.IO

Public Class Form1

    ''' <summary>
    ''' Shared refusal flag for one conversion run. btnBeginConversion_Click clears it.
    ''' CheckFoldersAndFiles sets it when the user cancels or an error is reported, and DoWork sets
    ''' it when the location box is empty. RunWorkerCompleted reads it to decide whether to show the
    ''' completion dialog. Being Shared, it holds one value for every Form1 instance. It is written
    ''' on the worker thread and read on the UI thread only after the worker has finished.
    ''' </summary>
    Private Shared CancelStatus As Boolean

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any failing statement in this handler is skipped and the next one runs, so a bad setting
        ' or layout value never stops the window from opening. For example, when the Tips/Startup
        ' setting has never been saved, GetSetting returns an empty string. Its conversion to
        ' Integer for varShowTips then fails, the variable stays 0, and the tips window is not
        ' shown.
        On Error Resume Next

        'PICTUREBOX COLOURS
        flwToolSelector.BackColor = Color.FromArgb(232, 236, 240)
        StatusStrip1.BackColor = Color.FromArgb(232, 236, 240)

        ' * RESIZING OF UI
        ' -- ShadowLine Right --
        With Me.picShadowRt
            ' These positions use the form's designer size, because the width and height are only
            ' set to 720 by 460 further down. The right shadow line is placed again after the
            ' toolbar is laid out, and the menu shadow width is reset after the resize, so those
            ' later values are the ones that stay.
            .Location = New Point(Me.flwToolSelector.Width, Me.MenuStrip1.Height)
            .Height = Me.Height - Me.StatusStrip1.Height
        End With

        ' -- Menu Shadow --
        With Me.picMenuShadow
            .Location = New Point(0, 24)
            .Width = Me.Width
            .Height = 4
        End With

        ' The size is set here, after the shadows above were placed. Every later step that depends
        ' on Width or Height (the menu shadow width, the toolbar and divider heights, and the
        ' centring) has to stay after this point.
        Me.Width = 720
        Me.Height = 460

        'PANELS
        pnlConvert.Visible = False
        pnlInstaller.Visible = False

        pnlWelcome.Visible = True
        pnlWelcome.Location = New Point(140, 30)

        pnlInstallerDesc.Visible = False
        pnlConvertDesc.Visible = False
        pnlDitavalWiz.Visible = False

        'LABELS and TEXT COLORS
        picWaitLoader.Visible = False
        lblPleaseWait.Visible = False
        pnlDitaval.Visible = False
        pnlDitaval.Location = New Point(155, 35)
        ' The status label shows the assembly version from My.Application.Info.Version, prefixed
        ' with the word Version.
        ToolStripStatusLabel2.Text = String.Format("Version {0}", My.Application.Info.Version.ToString())
        btnContentCrawler.Visible = False

        'CHECKBOX LIST
        ClearConvertCheckMarks()

        'DESCRIPTION TEXTBOXES FOR TOOLS
        txtConvertDesc.BorderStyle = BorderStyle.None

        Call Module1.DITAUpdatesGroupBoxSmall()
        'FINAL FORM ADJUSTMENTS
        ToolStripStatusLabel1.Text = ""

        'RESIZE SOUTH TOOLBAR
        Me.picMenuShadow.Width = Me.Width

        'ENABLE WELCOME TIMER
        With Timer1
            .Enabled = True
            .Interval = 1000
        End With

        'MAKE SURE THE TOOLBAR LOOKS OK.
        With flwToolSelector
            .Location = New Point(0, 28)
            ' The toolbar starts just under the menu area at y=28 and stops 57 pixels above the
            ' status strip. For example, with a 22-pixel status strip the 460-pixel form gives 460
            ' − 22 − 57 = 381 pixels. The divider below uses the same formula, so it is exactly as
            ' tall as the toolbar.
            .Height = Me.Height - Me.StatusStrip1.Height - 57
        End With

        'SETUP THE LINES DIVIDING THE TOOL SELECT AREA AND THE OPTIONS AREA FOR EACH SELECTED TOOL
        With Me.picShadowRt
            ' Placed again now that the toolbar has its final location, so the divider starts at
            ' the toolbar's right edge and at the same y=28.
            .Location = New Point(Me.flwToolSelector.Width, 28)
            .Height = Me.Height - Me.StatusStrip1.Height - 57
        End With

        ' GetSetting reads the per-user store kept under the application name, section and key
        ' given. The tips window opens only when this value is exactly 1.
        Dim varShowTips As Integer = GetSetting("SelvoTix DITA Tools", "Tips", "Startup")

        'CHECK AND SET STORED LOCATIONS
        'CONVERT
        Dim varConvertLocation As String = GetSetting("SelvoTix DITA Tools", "Locations", "Conversion")
        ' An empty result means no location has been stored, and the box then gets a default
        ' folder. Nothing here checks that either folder exists; CheckFoldersAndFiles does that
        ' when a conversion starts.
        If varConvertLocation <> "" Then
            txtLocationOfConvertFiles.Text = varConvertLocation
        Else
            txtLocationOfConvertFiles.Text = "C:\ContentLoad"
        End If

        'CENTER FORM TO PRIMARY SCREEN ON LOAD.
        Dim screensize As Rectangle = Screen.PrimaryScreen.WorkingArea

        Dim screenHeight = screensize.Height
        Dim screenWidth = screensize.Width

        ' Centres on the primary screen's working area, which excludes the taskbar. The / operator
        ' divides in floating point, and the Double result is rounded when stored in Top or Left.
        ' Example: a 1920 by 1040 working area with the 720 by 460 form gives Left = 960 − 360 =
        ' 600 and Top = 520 − 230 = 290. The working area's own Left and Top are not added, so the
        ' result is measured from the screen origin.
        Top = screenHeight / 2 - (Height / 2)
        Left = screenWidth / 2 - (Width / 2)

        ' Show(Me) makes this window the owner of the tips window, so the tips stay above the main
        ' form and close with it.
        If varShowTips = 1 Then frmTips.Show(Me)
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread started by RunWorkerAsync in btnBeginConversion_Click, after
    ''' CheckFoldersAndFiles has confirmed the folder layout. Nothing is passed in e.Argument; every
    ''' step reads the folder from txtLocationOfConvertFiles and works on its subfolders. Anything a
    ''' step throws without trapping ends this method and arrives in RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' The box can still be empty here. With an empty location, CheckFoldersAndFiles fails
        ' inside its error handler without setting CancelStatus, so the worker is started anyway
        ' and this check is what turns the run down.
        If txtLocationOfConvertFiles.Text = "" Then
            ' The refusal runs on the window's thread, which owns the box it changes.
            Invoke(New MethodInvoker(Sub()
                                         MsgBox("You must select the location of the files to convert.", vbExclamation)
                                         With txtLocationOfConvertFiles
                                             .Text = "Select the location of the files to convert.  -->"
                                             .TextAlign = HorizontalAlignment.Right
                                             .ForeColor = Color.Red
                                         End With
                                     End Sub))
            ' Set after Invoke returns, so the message has already been dismissed.
            ' RunWorkerCompleted then sees no error and no cancellation and restores the controls.
            ' Because this flag is True, it skips the completion dialog.
            CancelStatus = True
            Exit Sub
        Else
            ' The order of these steps matters. Renaming .dita to .xml must come first, because
            ' the later content passes only list *.xml files. Read-only flags are cleared before
            ' any file's content is rewritten. Topics are moved into concepts before
            ' ProcessContentFiles, so they receive the concept conversion. Placeholder ids are
            ' replaced after the structural rewrite. The .xml extension is removed last, because
            ' once it is gone the *.xml passes no longer match the files.
            Call ChangeFileExtensions()
            Call RemoveReadOnlyStatus()
            Call MoveAllTopicFiles()
            Call ProcessContentFiles()
            Call ReplaceGenericTopicId()
            Call ProcessDitamaps()
            Call RemoveXmlExtensions()
        End If
    End Sub

    ' * MENU ACTIONS
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    ' * BUTTON ACTIONS
    Private Sub btnRevHistCreator_Click(sender As Object, e As EventArgs) Handles btnRevHistCreator.Click
        pnlInstaller.Visible = True
        pnlConvert.Visible = False
        pnlWelcome.Visible = False
        pnlDitaval.Visible = False
        ' The update group box is collapsed to 60 pixels high each time this panel opens. It is
        ' expanded to 186 only when no local version file is found, or later by the update check,
        ' which is when its extra controls are needed.
        grpDITAOTUpdates.Size = New Size(471, 60)

        ' The local version file is looked for in the folder held in
        ' GlobalVariables.DITAOTLocalSuggestedLocation. Its first line is taken as the installed
        ' version and stored in GlobalVariables.CurrentVersionText, which
        ' CheckForNewVersionOfDITAOTInstaller later overwrites from the file it is given.
        If My.Computer.FileSystem.FileExists(GlobalVariables.DITAOTLocalSuggestedLocation & "\tallenex_version.txt") Then
            'BUILD A VARIABLE WITH THE FILE PATH CONTAINING THE CURRENT VERSION OF DITA.
            Dim pathToVersionFile As String = GlobalVariables.DITAOTLocalSuggestedLocation & "\tallenex_version.txt"

            ' * DISPLAY THE NAME OF THE CURRENT DITA-OT VERSION IN USE
            Using reader As StreamReader = New StreamReader(pathToVersionFile)
                'READ THE CONTENTS OF THE DITA-OT VERSION FILE.
                GlobalVariables.CurrentVersionText = reader.ReadLine()
                ' If the version file is empty, ReadLine returns Nothing and the label shows the
                ' prefix with nothing after it.
                If lblCurrentDITAVersion.Text <> "Your current version: " & GlobalVariables.CurrentVersionText Then
                    lblCurrentDITAVersion.Text = "Your current version: " & GlobalVariables.CurrentVersionText
                End If
            End Using
        Else
            grpDITAOTUpdates.Size = New Size(471, 186)
            If lblCurrentDITAVersion.Text <> "Your current version is: None Found" Then
                lblCurrentDITAVersion.Text = "Your current version is: None Found"
            End If
            ' Without a local version there is nothing to compare against, so the update check is
            ' disabled and only the download button is offered.
            btnCheckforDITAOTUpdate.Enabled = False
            btnDownloadDITAOT.Visible = True
            With lblNoDITAOTFound
                .Text = "Unable to locate a version of DITA-OT Installer." & vbCrLf & "Please download the latest version."
                .Visible = True
            End With
            picCoffee.Visible = False
            picImportantBlue.Visible = True
        End If
    End Sub

    Private Sub btnContentConverter_Click(sender As Object, e As EventArgs) Handles btnContentConverter.Click
        With pnlConvert
            .Visible = True
            .Location = New Point(155, 35)
        End With
        pnlInstaller.Visible = False
        pnlWelcome.Visible = False
        pnlDitaval.Visible = False
    End Sub

    ' * BROWSE BUTTONS
    Private Sub btnSelectConvertFileLocation_Click(sender As Object, e As EventArgs) Handles btnSelectConvertFileLocation.Click

        ' Undoes the red, right-aligned prompt style that DoWork puts in the box when the location
        ' is empty, so a newly chosen path displays normally.
        With txtLocationOfConvertFiles
            .TextAlign = HorizontalAlignment.Left
            .ForeColor = Color.Black
        End With

        Dim FBD As New FolderBrowserDialog

        'DISPLAY THE DESKTOP AS THE STARTING FOLDER
        FBD.RootFolder = Environment.SpecialFolder.Desktop

        ' An empty box starts the browser at the drive root. Otherwise it starts at the box's
        ' current text, which may be the default folder set on load or the prompt text written by
        ' DoWork.
        If txtLocationOfConvertFiles.Text = "" Then
            FBD.SelectedPath = "C:\"
        Else
            FBD.SelectedPath = txtLocationOfConvertFiles.Text
        End If
        FBD.Description = "Select the location of the files to convert"


        If (FBD.ShowDialog() = DialogResult.OK) Then
            txtLocationOfConvertFiles.Text = FBD.SelectedPath
        End If

        ' Runs whether or not the dialog was confirmed, so cancelling the browser stores whatever
        ' the box already held. This writes My.Settings.ContentLoadLocation; the location restored
        ' on load is read through GetSetting from the Locations/Conversion key instead.
        My.Settings.ContentLoadLocation = txtLocationOfConvertFiles.Text

    End Sub

    Private Sub btnBeginConversion_Click(sender As Object, e As EventArgs) Handles btnBeginConversion.Click

        ' Disabled first so a second click cannot call RunWorkerAsync while the worker is busy,
        ' which BackgroundWorker rejects with an InvalidOperationException. It is enabled again by
        ' CheckFoldersAndFiles when the user cancels or an error is reported, or by
        ' RunWorkerCompleted after the run.
        btnBeginConversion.Enabled = False

        ' Cleared before every run so a refusal from an earlier run does not block this one;
        ' CheckFoldersAndFiles and DoWork may set it again.
        CancelStatus = False
        Call CheckFoldersAndFiles()

        ' Worked case: with the folder box empty, CheckFoldersAndFiles fails at once and its
        ' handler neither prompts nor sets the flag. This branch therefore still starts the
        ' worker, and DoWork is what reports the missing folder.
        If CancelStatus = False Then
            picWaitLoader.Visible = True
            lblPleaseWait.Visible = True
            ToolStripProgressBar1.Style = ProgressBarStyle.Marquee
            ToolStripProgressBar1.Visible = True
            BackgroundWorker1.RunWorkerAsync()
        ElseIf CancelStatus = True Then
            ' Nothing more to undo here. Every path in CheckFoldersAndFiles that sets the flag has
            ' already re-enabled the button.
            Exit Sub
        End If
    End Sub

    ' * REMOVE READONLY PROPERTY
    Public Shared Function RemoveAttribute(ByVal attributes As FileAttributes, ByVal attributesToRemove As FileAttributes) As FileAttributes
        ' Clears only the given flag bits and keeps all the others. Example: a read-only archived
        ' file has attributes 33 (ReadOnly 1 + Archive 32), and 33 And Not 1 gives 32, leaving
        ' Archive set. Removing a bit that is not set returns the input unchanged.
        Return attributes And Not attributesToRemove
    End Function


    ' *** MENU ELEMENTS BELOW ***
    Private Sub AboutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem1.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub WelcomeScreenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WelcomeScreenToolStripMenuItem.Click
        With pnlWelcome
            .Visible = True
            .Location = New Point(155, 35)
        End With
        pnlInstaller.Visible = False
        pnlConvert.Visible = False
        pnlDitaval.Visible = False
    End Sub

    ' *** TOOL PANEL DESCRIPTIONS BELOW ***
    Private Sub btnRevHistCreator_MouseHover(sender As Object, e As EventArgs) Handles btnRevHistCreator.MouseHover
        ' The three hover handlers keep exactly one of the three description panels visible,
        ' matching the tool button under the pointer. Hovering the selector strip itself hides all
        ' three.
        pnlInstallerDesc.Visible = True
        pnlConvertDesc.Visible = False
        pnlDitavalWiz.Visible = False
    End Sub

    Private Sub flwToolSelector_MouseHover(sender As Object, e As EventArgs) Handles flwToolSelector.MouseHover
        pnlInstallerDesc.Visible = False
        pnlConvertDesc.Visible = False
        pnlDitavalWiz.Visible = False
    End Sub

    Private Sub btnContentConverter_MouseHover(sender As Object, e As EventArgs) Handles btnContentConverter.MouseHover
        pnlInstallerDesc.Visible = False
        pnlConvertDesc.Visible = True
        pnlDitavalWiz.Visible = False
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Centres frm over the parent's client area, converted to screen coordinates. Without a
    ''' parent, it centres on the working area of the screen that contains frm's current top-left
    ''' corner. Integer division keeps the result whole: a rectangle at Left 100 and Width 800 with
    ''' a 400-pixel form gives X = 100 + (800 − 400) \ 2 = 300. A form wider or taller than the
    ''' rectangle gets a negative offset, placing it left of or above the rectangle.
    ''' </summary>
    Public Shared Sub CenterForm(ByVal frm As Form, Optional ByVal parent As Form = Nothing)
        ' * CENTERS A FORM ON DESKTOP
        Dim rect As Rectangle

        ' Get the parent form's bounding rectangle.
        If parent IsNot Nothing Then
            rect = parent.RectangleToScreen(parent.ClientRectangle)
        Else
            rect = Screen.FromPoint(frm.Location).
                WorkingArea()
        End If

        ' Center the form.
        Dim X As Integer = rect.Left + (rect.Width - frm.Width) \ 2
        Dim Y As Integer = rect.Top + (rect.Height - frm.Height) \ 2
        frm.Location = New Point(X, Y)
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem1.Click
        ' Process.Start hands the stored target to the Windows shell, which opens it with the
        ' default program for its type.
        Process.Start(GlobalVariables.Help_Main)
    End Sub

    Public Shared Sub ClearConvertCheckMarks()
        ' Being Shared, this method has no Me, so With Form1 refers to the default Form1 instance
        ' from My.Forms; a Form1 created with New keeps its own check marks. It is called on load
        ' to hide all five marks before any conversion.
        With Form1
            .picCheck1.Visible = False
            .picCheck2.Visible = False
            .picCheck3.Visible = False
            .picCheck4.Visible = False
            .piccheck5.Visible = False
        End With
    End Sub

    'CONTENT PREP HELP
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(GlobalVariables.Help_ContentPrep)
    End Sub

    Public Shared Sub CheckForExistingFiles()
        ' Also Shared and bound to the default instance's location box. It lists only .ditamap
        ' files directly in the chosen folder, not in its maps subfolder, and shows each full path
        ' in its own message box, so N maps mean N dialogs in a row.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(Form1.txtLocationOfConvertFiles.Text, FileIO.SearchOption.SearchTopLevelOnly, "*.ditamap")
            MsgBox(foundFile)
        Next
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs on the UI thread once DoWork has returned or thrown. e.Error carries any exception
        ' DoWork let escape. ProcessDitamaps has no On Error statement, so a failure while it
        ' reads or writes a map ends up here.
        ToolStripProgressBar1.Visible = False
        If e.Error IsNot Nothing Then
            btnBeginConversion.Enabled = True
            picWaitLoader.Visible = False
            lblPleaseWait.Visible = False
            MessageBox.Show(e.Error.Message)
        Else
            ' e.Cancelled is only True when DoWork assigns e.Cancel, which this DoWork does not
            ' do. The empty-location refusal is signalled through CancelStatus instead and takes
            ' the Else path.
            If e.Cancelled Then
                MessageBox.Show("Task cancelled!")
            Else
                btnBeginConversion.Enabled = True
                picWaitLoader.Visible = False
                lblPleaseWait.Visible = False
                ToolStripProgressBar1.Visible = False
                ' The completion dialog is shown modally only when nothing refused the run; after
                ' an empty-location refusal the controls are restored without a message.
                If CancelStatus = False Then dlgConversionComplete.ShowDialog()
            End If
        End If
    End Sub

    Sub PrepareContentFiles()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread before the worker starts. It visits the seven expected subfolders,
    ''' counts the files directly in each one, adds them to GlobalVariables.FilesFoundCount, and
    ''' creates any subfolder that is missing, so the worker's steps start with all seven folders
    ''' present. The user then confirms or cancels, and the answer goes back to
    ''' btnBeginConversion_Click through CancelStatus.
    ''' </summary>
    Sub CheckFoldersAndFiles()
        On Error GoTo errHandler
        ' The location is read once here. With an empty box, the DirectoryInfo construction that
        ' follows throws and jumps straight to errHandler, before any folder is checked.
        Dim strLocationOfFiles As String = txtLocationOfConvertFiles.Text
        Dim sFiles() As String   'An array to store file names.
        Dim sFolder As String  'Variable to store folders with files.
        Dim intConceptsFolderCount As Integer = 0
        Dim intConrefsFolderCount As Integer = 0
        Dim intImagesFolderCount As Integer = 0
        Dim intMapsFolderCount As Integer = 0
        Dim intReferencesFolderCount As Integer = 0
        Dim intTasksFolderCount As Integer = 0
        Dim intTopicsFolderCount As Integer = 0
        ' Reset on every check so the total shown covers only this run; the shared counter would
        ' otherwise keep the previous run's count.
        GlobalVariables.FilesFoundCount = 0

        'Connect to folder containing DITA files to be reconciled.
        Dim ditaPath As New System.IO.DirectoryInfo(strLocationOfFiles)

        'Create strings with folder names
        Dim varConceptsDir As String = strLocationOfFiles & "\concepts\"
        Dim varConrefsDir As String = strLocationOfFiles & "\conrefs\"
        Dim varImagesDir As String = strLocationOfFiles & "\images\"
        Dim varMapsDir As String = strLocationOfFiles & "\maps\"
        Dim varReferencesDir As String = strLocationOfFiles & "\references\"
        Dim varTasksDir As String = strLocationOfFiles & "\tasks\"
        Dim varTopicsDir As String = strLocationOfFiles & "\topics\"

        'Concepts file checks
        sFolder = varConceptsDir
        ' The *.* pattern matches every file name, including names without an extension, and
        ' subfolders are not counted. Example: concepts holding a.dita, b.dita and notes.txt adds
        ' 3 to both the concepts count and the total.
        If IO.Directory.Exists(sFolder) Then 'Determine whether the directory exists
            sFiles = System.IO.Directory.GetFiles(strLocationOfFiles & "\concepts\", "*.*", System.IO.SearchOption.TopDirectoryOnly)
            For Each sFilename As String In sFiles
                intConceptsFolderCount += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            ' A missing folder is created empty and reported as 0, so an absent folder neither
            ' stops the count nor later steps that list its files.
            My.Computer.FileSystem.CreateDirectory(sFolder) 'Create the directory.
        End If

        'Conrefs file checks
        sFolder = varConrefsDir
        If IO.Directory.Exists(sFolder) Then 'Determine whether the directory exists
            sFiles = System.IO.Directory.GetFiles(strLocationOfFiles & "\conrefs\", "*.*", System.IO.SearchOption.TopDirectoryOnly)
            For Each sFilename As String In sFiles
                intConrefsFolderCount += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(sFolder) 'Create the directory.
        End If

        'Images file checks
        sFolder = varImagesDir
        If IO.Directory.Exists(sFolder) Then 'Determine whether the directory exists
            sFiles = System.IO.Directory.GetFiles(strLocationOfFiles & "\images\", "*.*", System.IO.SearchOption.TopDirectoryOnly)
            For Each sFilename As String In sFiles
                intImagesFolderCount += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(sFolder) 'Create the directory.
        End If

        'Maps file checks
        sFolder = varMapsDir
        If IO.Directory.Exists(sFolder) Then 'Determine whether the directory exists
            sFiles = System.IO.Directory.GetFiles(strLocationOfFiles & "\maps\", "*.*", System.IO.SearchOption.TopDirectoryOnly)
            For Each sFilename As String In sFiles
                intMapsFolderCount += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(sFolder) 'Create the directory.
        End If

        'References file checks
        sFolder = varReferencesDir
        If IO.Directory.Exists(sFolder) Then 'Determine whether the directory exists
            sFiles = System.IO.Directory.GetFiles(sFolder, "*.*", System.IO.SearchOption.TopDirectoryOnly)
            For Each sFilename As String In sFiles
                intReferencesFolderCount += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(sFolder) 'Create the directory.
        End If

        'Tasks file checks
        sFolder = varTasksDir
        If IO.Directory.Exists(sFolder) Then 'Determine whether the directory exists
            sFiles = System.IO.Directory.GetFiles(strLocationOfFiles & "\tasks\", "*.*", System.IO.SearchOption.TopDirectoryOnly)
            For Each sFilename As String In sFiles
                intTasksFolderCount += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(sFolder) 'Create the directory.
        End If

        'Topics file checks
        sFolder = varTopicsDir
        If IO.Directory.Exists(sFolder) Then 'Determine whether the directory exists
            sFiles = System.IO.Directory.GetFiles(strLocationOfFiles & "\topics\", "*.*", System.IO.SearchOption.TopDirectoryOnly)
            For Each sFilename As String In sFiles
                intTopicsFolderCount += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(sFolder) 'Create the directory.
        End If


        'This is the pop up that takes input from the user.
        Dim strFileCheckTitle As String = "SelvoTix DITA Tools - Number of files found in selected location"
        Dim intFileCheckStyle As MsgBoxStyle = vbOKCancel

        ' The message lists each folder's count and the running total. The Ditamaps figure counts
        ' every file in maps, not only .ditamap files.
        Dim strFilecheckMessage As String = "The following file types and their amounts have been identified." & vbCrLf &
                                            vbCrLf &
                                            "Concepts = " & intConceptsFolderCount & vbCrLf &
                                            "Conrefs = " & intConrefsFolderCount & vbCrLf &
                                            "Images = " & intImagesFolderCount & vbCrLf &
                                            "Ditamaps = " & intMapsFolderCount & vbCrLf &
                                            "References = " & intReferencesFolderCount & vbCrLf &
                                            "Tasks = " & intTasksFolderCount & vbCrLf &
                                            "Topics = " & intTopicsFolderCount & vbCrLf &
                                            "___________________________" & vbCrLf &
                                            "Total Files = " & GlobalVariables.FilesFoundCount & vbCrLf &
                                            vbCrLf &
                                            "Do you want to continue preparing the files?"

        Dim varLocationCheck As MsgBoxResult = MsgBox(strFilecheckMessage, intFileCheckStyle, strFileCheckTitle)
        ' OK keeps the button disabled and lets the caller start the worker. Cancel, or closing
        ' the box, re-enables the button and sets the refusal flag.
        If varLocationCheck = MsgBoxResult.Ok Then
            btnBeginConversion.Enabled = False
            CancelStatus = False
        Else
            btnBeginConversion.Enabled = True
            CancelStatus = True
        End If

        Exit Sub

errHandler:
        ' Error 76 is the Visual Basic "Path not found" error. The answer is stored in the form's
        ' DialogResult property and compared with DialogResult.OK, which works because
        ' MsgBoxResult.Ok and DialogResult.OK both have the value 1. Choosing OK resumes at the
        ' statement after the one that failed, so the remaining folders are still checked and the
        ' confirmation box still appears.
        If Err.Number = 76 Then
            DialogResult = MsgBox("The expected files or folders were not found in: " & Me.txtLocationOfConvertFiles.Text & vbCrLf & vbCrLf & _
                                    "Please verify all necessary folders are in place. " & _
                                    "If you are certain all required folders are in place, click OK. " & _
                                    "Otherwise click Cancel to stop the process.", _
                                 MsgBoxStyle.OkCancel, _
                                 "SelvoTix DITA Tools - Folder not found")
            If DialogResult = Windows.Forms.DialogResult.OK Then
                Resume Next
            Else
                btnBeginConversion.Enabled = True
                CancelStatus = True
                Exit Sub
            End If
        ElseIf strLocationOfFiles <> "" Then
            ' An empty location is left to the worker, which refuses it.
            MsgBox(Err.Number & ": " & Err.Description)
            btnBeginConversion.Enabled = True
            CancelStatus = True
        End If
    End Sub

    ''' <summary>
    ''' Counts the .ditamap files directly in the maps subfolder and shows the number. This method
    ''' has no error handling, so a missing maps folder makes GetFiles throw to the caller.
    ''' </summary>
    Sub CheckForDitamaps()
        Dim ditamapCount As Integer
        Dim strQuickDirectory As String
        strQuickDirectory = Me.txtLocationOfConvertFiles.Text & "\maps\"

        Dim di As String() = Directory.GetFiles(strQuickDirectory, "*.ditamap", SearchOption.TopDirectoryOnly)
        Dim sFile As String

        For Each sFile In di
            ditamapCount = ditamapCount + 1
        Next
        MsgBox(ditamapCount)
    End Sub


    ''' <summary>
    ''' Renames every .dita file to .xml in five of the subfolders; images and maps are left alone,
    ''' so map files keep their .ditamap extension. Example: tasks\install.dita becomes
    ''' tasks\install.xml. File.Move fails if the .xml name already exists, and the first failure
    ''' ends the whole method, leaving the remaining files unrenamed while DoWork goes on to the
    ''' next step.
    ''' </summary>
    Sub ChangeFileExtensions()
        On Error GoTo errHandler
        Dim newFilename As String
        Dim varNewFileExt As String = ".xml"

        ' Change files to .xml from .dita in the concepts folder
        For Each foundFile As String In Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\concepts", "*.dita")
            newFilename = Path.ChangeExtension(foundFile, varNewFileExt)
            File.Move(foundFile, newFilename)
        Next

        ' Change files to .xml from .dita in the conrefs folder
        For Each foundFile As String In Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\conrefs", "*.dita")
            newFilename = Path.ChangeExtension(foundFile, varNewFileExt)
            File.Move(foundFile, newFilename)
        Next

        ' Change files to .xml from .dita in the references folder
        For Each foundFile As String In Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\references", "*.dita")
            newFilename = Path.ChangeExtension(foundFile, varNewFileExt)
            File.Move(foundFile, newFilename)
        Next

        ' Change files to .xml from .dita in the tasks folder
        For Each foundFile As String In Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\tasks", "*.dita")
            newFilename = Path.ChangeExtension(foundFile, varNewFileExt)
            File.Move(foundFile, newFilename)
        Next

        ' Change files to .xml from .dita in the topics folder
        For Each foundFile As String In Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\topics", "*.dita")
            newFilename = Path.ChangeExtension(foundFile, varNewFileExt)
            File.Move(foundFile, newFilename)
        Next

        Exit Sub

errHandler:
        ' This runs on the worker thread, so the message box is raised through Invoke on the UI
        ' thread, with the error text passed as the action's argument.
        Invoke(New Action(Of String)(Sub(message) MsgBox(message)), Err.Number & ": " & Err.Description)
        Exit Sub
    End Sub


    Sub RemoveReadOnlyStatus()
        ' Each of the seven subfolders is handled the same way. Under Resume Next, an error does
        ' not stop the worker; the statement after the failing one simply runs. Clearing the flag
        ' lets later steps overwrite files with File.CreateText, which refuses read-only files.
        On Error Resume Next     ' "Err" has the current error info
        Dim varFilesDir As String
        Dim filePaths() As String

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\concepts"
        filePaths = Directory.GetFiles(varFilesDir, "*.*")
        For Each filePath As String In filePaths
            Dim attributes As FileAttributes = File.GetAttributes(filePath)
            ' The And isolates the ReadOnly bit, so files that are not read-only keep their
            ' attributes and are not written to at all.
            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(filePath, attributes)
                Console.WriteLine("The {0} file is no longer readonly.", filePath)
            End If
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\conrefs"
        filePaths = Directory.GetFiles(varFilesDir, "*.*")
        For Each filePath As String In filePaths
            Dim attributes As FileAttributes = File.GetAttributes(filePath)
            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(filePath, attributes)
                Console.WriteLine("The {0} file is no longer readonly.", filePath)
            End If
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\images"
        filePaths = Directory.GetFiles(varFilesDir, "*.*")
        For Each filePath As String In filePaths
            Dim attributes As FileAttributes = File.GetAttributes(filePath)
            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(filePath, attributes)
                Console.WriteLine("The {0} file is no longer readonly.", filePath)
            End If
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\maps"
        filePaths = Directory.GetFiles(varFilesDir, "*.*")
        For Each filePath As String In filePaths
            Dim attributes As FileAttributes = File.GetAttributes(filePath)
            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(filePath, attributes)
                Console.WriteLine("The {0} file is no longer readonly.", filePath)
            End If
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\references"
        filePaths = Directory.GetFiles(varFilesDir, "*.*")
        For Each filePath As String In filePaths
            Dim attributes As FileAttributes = File.GetAttributes(filePath)
            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(filePath, attributes)
                Console.WriteLine("The {0} file is no longer readonly.", filePath)
            End If
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\tasks"
        filePaths = Directory.GetFiles(varFilesDir, "*.*")
        For Each filePath As String In filePaths
            Dim attributes As FileAttributes = File.GetAttributes(filePath)
            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(filePath, attributes)
                Console.WriteLine("The {0} file is no longer readonly.", filePath)
            End If
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\topics"
        filePaths = Directory.GetFiles(varFilesDir, "*.*")
        For Each filePath As String In filePaths
            Dim attributes As FileAttributes = File.GetAttributes(filePath)
            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(filePath, attributes)
                Console.WriteLine("The {0} file is no longer readonly.", filePath)
            End If
        Next

    End Sub


    ' #3
    Sub ProcessContentFiles()
        ' Works in two passes over the .xml files left by ChangeFileExtensions. The first pass,
        ' over concepts, conrefs, references, tasks and topics, strips every "../images/" prefix,
        ' so href="../images/logo.png" becomes href="logo.png". The second pass, over the same
        ' folders except conrefs, rewrites cross-folder links and turns each file into a concept.
        ' Each file is read whole, changed in memory and written back over itself.
        On Error Resume Next     ' "Err" has the current error info

        '   FIXING SOME REFERENCES TO IMAGES IN THE XML PROLOG
        Dim varFilesDir As String
        Dim filePaths() As String
        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\concepts"
        filePaths = Directory.GetFiles(varFilesDir, "*.xml")
        For Each filePath As String In filePaths
            ' Read the contents of the file and store to variable.
            Dim objReader As StreamReader = File.OpenText(filePath)
            ' File.OpenText reads the file as UTF-8. The reader is closed before File.CreateText
            ' truncates the same path and opens it for writing.
            Dim contents As String = objReader.ReadToEnd()
            objReader.Close()

            ' Replace the set of text and send the new value of 'contents' document to variable.
            contents = contents.Replace("../images/", "")

            ' Write modifications of 'contents' to the same spot.
            Dim objWriter As StreamWriter = File.CreateText(filePath)
            ' WriteLine adds a line break after the text, so every rewrite adds one more trailing
            ' line break. A concepts file that goes through both passes here and then
            ' ReplaceGenericTopicId ends with three extra line breaks.
            objWriter.WriteLine(contents)
            objWriter.Close()
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\conrefs"
        filePaths = Directory.GetFiles(varFilesDir, "*.xml")
        For Each filePath As String In filePaths
            ' Read the contents of the file and store to variable.
            Dim objReader As StreamReader = File.OpenText(filePath)
            Dim contents As String = objReader.ReadToEnd()
            objReader.Close()

            ' Replace the set of text and send the new value of 'contents' document to variable.
            contents = contents.Replace("../images/", "")

            ' Write modifications of 'contents' to the same spot.
            Dim objWriter As StreamWriter = File.CreateText(filePath)
            objWriter.WriteLine(contents)
            objWriter.Close()
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\references"
        filePaths = Directory.GetFiles(varFilesDir, "*.xml")
        For Each filePath As String In filePaths
            ' Read the contents of the file and store to variable.
            Dim objReader As StreamReader = File.OpenText(filePath)
            Dim contents As String = objReader.ReadToEnd()
            objReader.Close()

            ' Replace the set of text and send the new value of 'contents' document to variable.
            contents = contents.Replace("../images/", "")

            ' Write modifications of 'contents' to the same spot.
            Dim objWriter As StreamWriter = File.CreateText(filePath)
            objWriter.WriteLine(contents)
            objWriter.Close()
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\tasks"
        filePaths = Directory.GetFiles(varFilesDir, "*.xml")
        For Each filePath As String In filePaths
            ' Read the contents of the file and store to variable.
            Dim objReader As StreamReader = File.OpenText(filePath)
            Dim contents As String = objReader.ReadToEnd()
            objReader.Close()

            ' Replace the set of text and send the new value of 'contents' document to variable.
            contents = contents.Replace("../images/", "")

            ' Write modifications of 'contents' to the same spot.
            Dim objWriter As StreamWriter = File.CreateText(filePath)
            objWriter.WriteLine(contents)
            objWriter.Close()
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\topics"
        filePaths = Directory.GetFiles(varFilesDir, "*.xml")
        For Each filePath As String In filePaths
            ' Read the contents of the file and store to variable.
            Dim objReader As StreamReader = File.OpenText(filePath)
            Dim contents As String = objReader.ReadToEnd()
            objReader.Close()

            ' Replace the set of text and send the new value of 'contents' document to variable.
            contents = contents.Replace("../images/", "")

            ' Write modifications of 'contents' to the same spot.
            Dim objWriter As StreamWriter = File.CreateText(filePath)
            objWriter.WriteLine(contents)
            objWriter.Close()
        Next
        '   DONE FIXING SOME REFERENCES TO IMAGES IN THE XML PROLOG


        Dim strditaTopic As String = "href=""../topics/"
        ' Each link pair drops the relative folder and records the target's kind in a type
        ' attribute instead. Example: href="../tasks/install.dita#install/s1" becomes type="task"
        ' href="install.dita#install/s1" here, and type="task" href="install.xml#install/s1" once
        ' the .dita replacements below have run.
        Dim strxmlTopic As String = "type=""topic"" href="""
        Dim strditaConcept As String = "href=""../concepts/"
        Dim strxmlConcept As String = "type=""concept"" href="""
        Dim strditaTask As String = "href=""../tasks/"
        Dim strxmlTask As String = "type=""task"" href="""
        Dim strditaReference As String = "href=""../references/"
        Dim strxmlReference As String = "type=""reference"" href="""
        ' Conrefs lose only their folder and get no type attribute. Example:
        ' conref="../conrefs/shared.dita#shared/note" becomes conref="shared.xml#shared/note"
        ' after the .dita replacement.
        Dim strConrefs As String = "conref=""../conrefs/"
        Dim strConrefsRemoveLocation As String = "conref="""

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\concepts"
        filePaths = Directory.GetFiles(varFilesDir, "*.xml")
        For Each filePath As String In filePaths
            ' Read the contents of the file and store to variable.
            Dim objReader As StreamReader = File.OpenText(filePath)
            Dim contents As String = objReader.ReadToEnd()
            objReader.Close()

            ' Replace the set of text and send the new value of 'contents' document to variable.
            contents = contents.Replace(strditaTopic, strxmlTopic)
            contents = contents.Replace(strditaConcept, strxmlConcept)
            contents = contents.Replace(strditaTask, strxmlTask)
            contents = contents.Replace(strditaReference, strxmlReference)
            contents = contents.Replace(strConrefs, strConrefsRemoveLocation)
            ' The document type and root change from topic to concept. The topic DTD identifier is
            ' first cut down to the bare name topic.dtd, so that the later topic.dtd replacement
            ' turns it into concept.dtd. Run after that replacement, the shortening step would no
            ' longer find the text it looks for.
            contents = contents.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            contents = contents.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", "topic.dtd")
            ' "<body" and "/body>" become "<conbody" and "/conbody>", the concept body element.
            ' The replacement is plain text, so any element name that starts with body changes the
            ' same way.
            contents = contents.Replace("<body", "<conbody")
            contents = contents.Replace("/body>", "/conbody>")
            ' The lookahead (?=[\s>]) only matches <topic when it is followed by whitespace or >.
            ' So <topic id="x"> becomes <concept id="x"> while <topicref and <topicmeta are left
            ' alone, which a plain Replace of "<topic" would also change.
            contents = System.Text.RegularExpressions.Regex.Replace(contents, "<topic(?=[\s>])", "<concept")
            contents = contents.Replace("/topic>", "/concept>")
            contents = contents.Replace("topic.dtd", "concept.dtd")
            ' Link targets now name the .xml files that ChangeFileExtensions produced. A target
            ' ending in .dita" or followed by a #fragment is switched to .xml; a .dita followed by
            ' neither is left as it is.
            contents = contents.Replace(".dita""", ".xml""")
            contents = contents.Replace(".dita#", ".xml#")

            ' Write modifications of 'contents' to the same spot.
            Dim objWriter As StreamWriter = File.CreateText(filePath)
            objWriter.WriteLine(contents)
            objWriter.Close()
        Next

        ' The remaining passes run the identical replacement list, including the concept doctype
        ' and root changes, so files in these folders also come out as concepts.
        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\references"
        filePaths = Directory.GetFiles(varFilesDir, "*.xml")
        For Each filePath As String In filePaths
            ' Read the contents of the file and store to variable.
            Dim objReader As StreamReader = File.OpenText(filePath)
            Dim contents As String = objReader.ReadToEnd()
            objReader.Close()

            ' Replace the set of text and send the new value of 'contents' document to variable.
            contents = contents.Replace(strditaTopic, strxmlTopic)
            contents = contents.Replace(strditaConcept, strxmlConcept)
            contents = contents.Replace(strditaTask, strxmlTask)
            contents = contents.Replace(strditaReference, strxmlReference)
            contents = contents.Replace(strConrefs, strConrefsRemoveLocation)
            contents = contents.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            contents = contents.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", "topic.dtd")
            contents = contents.Replace("<body", "<conbody")
            contents = contents.Replace("/body>", "/conbody>")
            contents = System.Text.RegularExpressions.Regex.Replace(contents, "<topic(?=[\s>])", "<concept")
            contents = contents.Replace("/topic>", "/concept>")
            contents = contents.Replace("topic.dtd", "concept.dtd")
            contents = contents.Replace(".dita""", ".xml""")
            contents = contents.Replace(".dita#", ".xml#")

            ' Write modifications of 'contents' to the same spot.
            Dim objWriter As StreamWriter = File.CreateText(filePath)
            objWriter.WriteLine(contents)
            objWriter.Close()
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\tasks"
        filePaths = Directory.GetFiles(varFilesDir, "*.xml")
        For Each filePath As String In filePaths
            ' Read the contents of the file and store to variable.
            Dim objReader As StreamReader = File.OpenText(filePath)
            Dim contents As String = objReader.ReadToEnd()
            objReader.Close()

            ' Replace the set of text and send the new value of 'contents' document to variable.
            contents = contents.Replace(strditaTopic, strxmlTopic)
            contents = contents.Replace(strditaConcept, strxmlConcept)
            contents = contents.Replace(strditaTask, strxmlTask)
            contents = contents.Replace(strditaReference, strxmlReference)
            contents = contents.Replace(strConrefs, strConrefsRemoveLocation)
            contents = contents.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            contents = contents.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", "topic.dtd")
            contents = contents.Replace("<body", "<conbody")
            contents = contents.Replace("/body>", "/conbody>")
            contents = System.Text.RegularExpressions.Regex.Replace(contents, "<topic(?=[\s>])", "<concept")
            contents = contents.Replace("/topic>", "/concept>")
            contents = contents.Replace("topic.dtd", "concept.dtd")
            contents = contents.Replace(".dita""", ".xml""")
            contents = contents.Replace(".dita#", ".xml#")

            ' Write modifications of 'contents' to the same spot.
            Dim objWriter As StreamWriter = File.CreateText(filePath)
            objWriter.WriteLine(contents)
            objWriter.Close()
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\topics"
        filePaths = Directory.GetFiles(varFilesDir, "*.xml")
        For Each filePath As String In filePaths
            ' Read the contents of the file and store to variable.
            Dim objReader As StreamReader = File.OpenText(filePath)
            Dim contents As String = objReader.ReadToEnd()
            objReader.Close()

            ' Replace the set of text and send the new value of 'contents' document to variable.
            contents = contents.Replace(strditaTopic, strxmlTopic)
            contents = contents.Replace(strditaConcept, strxmlConcept)
            contents = contents.Replace(strditaTask, strxmlTask)
            contents = contents.Replace(strditaReference, strxmlReference)
            contents = contents.Replace(strConrefs, strConrefsRemoveLocation)
            contents = contents.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            contents = contents.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", "topic.dtd")
            contents = contents.Replace("<body", "<conbody")
            contents = contents.Replace("/body>", "/conbody>")
            contents = System.Text.RegularExpressions.Regex.Replace(contents, "<topic(?=[\s>])", "<concept")
            contents = contents.Replace("/topic>", "/concept>")
            contents = contents.Replace("topic.dtd", "concept.dtd")
            contents = contents.Replace(".dita""", ".xml""")
            contents = contents.Replace(".dita#", ".xml#")

            ' Write modifications of 'contents' to the same spot.
            Dim objWriter As StreamWriter = File.CreateText(filePath)
            objWriter.WriteLine(contents)
            objWriter.Close()
        Next
    End Sub


    ' #4
    Sub ReplaceGenericTopicId()
        ' In every .xml file in concepts, conrefs, references, tasks and topics, the placeholder
        ' ids conceptId, referenceId and taskId are replaced by the file's own name without
        ' extension. Example: tasks\install.xml containing id="taskId" gets id="install". Replace
        ' matches the text anywhere, so any longer word that contains a placeholder is changed as
        ' well.
        On Error Resume Next     ' "Err" has the current error info
        Dim strLocationOfFiles As String = Me.txtLocationOfConvertFiles.Text
        Dim varFilesDir As String
        Dim filePaths() As String
        Dim filenameOnly As String


        ' Add #4 modifications
        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\concepts"
        filePaths = Directory.GetFiles(varFilesDir, "*.xml")
        For Each filePath As String In filePaths
            ' GetFileNameWithoutExtension drops only the last extension, so a file renamed with
            ' _dup by MoveAllTopicFiles gets an id ending in _dup.
            filenameOnly = Path.GetFileNameWithoutExtension(filePath)
            ' Read the contents of the file and store to variable.
            Dim objReader As StreamReader = File.OpenText(filePath)
            Dim contents As String = objReader.ReadToEnd()
            objReader.Close()

            ' Replace the set of text and send the new value of 'contents' document to variable.
            contents = contents.Replace("conceptId", filenameOnly)
            contents = contents.Replace("referenceId", filenameOnly)
            contents = contents.Replace("taskId", filenameOnly)

            ' Write modifications of 'contents' to the same spot.
            Dim objWriter As StreamWriter = File.CreateText(filePath)
            objWriter.WriteLine(contents)
            objWriter.Close()
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\conrefs"
        filePaths = Directory.GetFiles(varFilesDir, "*.xml")
        For Each filePath As String In filePaths
            filenameOnly = Path.GetFileNameWithoutExtension(filePath)
            ' Read the contents of the file and store to variable.
            Dim objReader As StreamReader = File.OpenText(filePath)
            Dim contents As String = objReader.ReadToEnd()
            objReader.Close()

            ' Replace the set of text and send the new value of 'contents' document to variable.
            contents = contents.Replace("conceptId", filenameOnly)
            contents = contents.Replace("referenceId", filenameOnly)
            contents = contents.Replace("taskId", filenameOnly)

            ' Write modifications of 'contents' to the same spot.
            Dim objWriter As StreamWriter = File.CreateText(filePath)
            objWriter.WriteLine(contents)
            objWriter.Close()
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\references"
        filePaths = Directory.GetFiles(varFilesDir, "*.xml")
        For Each filePath As String In filePaths
            filenameOnly = Path.GetFileNameWithoutExtension(filePath)
            ' Read the contents of the file and store to variable.
            Dim objReader As StreamReader = File.OpenText(filePath)
            Dim contents As String = objReader.ReadToEnd()
            objReader.Close()

            ' Replace the set of text and send the new value of 'contents' document to variable.
            contents = contents.Replace("conceptId", filenameOnly)
            contents = contents.Replace("referenceId", filenameOnly)
            contents = contents.Replace("taskId", filenameOnly)

            ' Write modifications of 'contents' to the same spot.
            Dim objWriter As StreamWriter = File.CreateText(filePath)
            objWriter.WriteLine(contents)
            objWriter.Close()
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\tasks"
        filePaths = Directory.GetFiles(varFilesDir, "*.xml")
        For Each filePath As String In filePaths
            filenameOnly = Path.GetFileNameWithoutExtension(filePath)
            ' Read the contents of the file and store to variable.
            Dim objReader As StreamReader = File.OpenText(filePath)
            Dim contents As String = objReader.ReadToEnd()
            objReader.Close()

            ' Replace the set of text and send the new value of 'contents' document to variable.
            contents = contents.Replace("conceptId", filenameOnly)
            contents = contents.Replace("referenceId", filenameOnly)
            contents = contents.Replace("taskId", filenameOnly)

            ' Write modifications of 'contents' to the same spot.
            Dim objWriter As StreamWriter = File.CreateText(filePath)
            objWriter.WriteLine(contents)
            objWriter.Close()
        Next

        varFilesDir = Me.txtLocationOfConvertFiles.Text & "\topics"
        filePaths = Directory.GetFiles(varFilesDir, "*.xml")
        For Each filePath As String In filePaths
            filenameOnly = Path.GetFileNameWithoutExtension(filePath)
            ' Read the contents of the file and store to variable.
            Dim objReader As StreamReader = File.OpenText(filePath)
            Dim contents As String = objReader.ReadToEnd()
            objReader.Close()

            ' Replace the set of text and send the new value of 'contents' document to variable.
            contents = contents.Replace("conceptId", filenameOnly)
            contents = contents.Replace("referenceId", filenameOnly)
            contents = contents.Replace("taskId", filenameOnly)

            ' Write modifications of 'contents' to the same spot.
            Dim objWriter As StreamWriter = File.CreateText(filePath)
            objWriter.WriteLine(contents)
            objWriter.Close()
        Next
        ' End #4 modifications

    End Sub


    ' #5
    Sub MoveAllTopicFiles()
        ' Moves every file out of topics into concepts and then removes the empty topics folder. A
        ' file whose name already exists in concepts is first renamed in place to its base name
        ' plus "_dup.xml" and moved under that name, so topics\intro.xml becomes
        ' concepts\intro_dup.xml and the existing concepts copy is kept. The new name always ends
        ' in .xml, whatever the original extension was.
        On Error GoTo errHandler
        Dim pathName As String
        Dim foundFile As String
        Dim varConceptsPathName As String = Me.txtLocationOfConvertFiles.Text & "\concepts"
        Dim varTopicsPathName As String = Me.txtLocationOfConvertFiles.Text & "\topics"

        ' Start Move files from topics to concepts folder
        Dim files() As String = Directory.GetFiles(varTopicsPathName, "*.*", SearchOption.TopDirectoryOnly)
        ' Only the top level of topics is listed, so a subfolder inside it stays behind. The later
        ' DeleteDirectory call uses ThrowIfDirectoryNonEmpty, so it then fails into the handler.
        For Each pathName In files
            foundFile = Path.GetFileName(pathName)
            'If file doesn't exist, move it to the concepts folder.
            Dim newFilename As String = Path.GetFileNameWithoutExtension(pathName) & "_dup.xml"
            If Not File.Exists(varConceptsPathName & "\" & foundFile) Then
                My.Computer.FileSystem.MoveFile(pathName, varConceptsPathName & "\" & foundFile)
            Else
                ' RenameFile takes only a new file name, not a path, so the renamed file is still
                ' in topics, and the move below builds its source path from the topics folder.
                My.Computer.FileSystem.RenameFile(pathName, newFilename)
                My.Computer.FileSystem.MoveFile(varTopicsPathName & "\" & newFilename, varConceptsPathName & "\" & newFilename)
            End If
        Next

        ' Delete the directory when it is empty.
        My.Computer.FileSystem.DeleteDirectory(varTopicsPathName, FileIO.DeleteDirectoryOption.ThrowIfDirectoryNonEmpty)

        Exit Sub

errHandler:
        ' Only error 57 gets a message, raised on the UI thread through Invoke because this runs
        ' on the worker. Any other error ends the method silently, leaving the remaining topic
        ' files and the topics folder in place, and DoWork carries on with ProcessContentFiles.
        If Err.Number = 0 Then
            Exit Sub
        ElseIf Err.Number = 57 Then
            Invoke(New Action(Of String)(Sub(message) MsgBox(message, vbExclamation, "SelvoTix DITA Tools - Duplicate files found")),
                   "Duplicate files were identified when moving topic files to the concepts folder." & vbCrLf & vbCrLf & _
                   "You will need to verify that you want the files in:      " & Me.txtLocationOfConvertFiles.Text & "\topics" & vbCrLf & _
                   "to be moved to: " & vbCrLf & "     " & Me.txtLocationOfConvertFiles.Text & "\concepts" & vbCrLf & "and then move them manually.")
            Exit Sub
        End If
    End Sub


    ' #6
    Sub ProcessDitamaps()
        ' Runs with no error handling, so a missing maps folder or a map that cannot be read or
        ' written ends DoWork and reaches RunWorkerCompleted as e.Error. Maps keep their .ditamap
        ' extension; only their link text is rewritten.
        Dim varDitamapFilesFolder As String = Me.txtLocationOfConvertFiles.Text & "\maps"
        Dim filePaths() As String = Directory.GetFiles(varDitamapFilesFolder, "*.ditamap")
        Dim strditaTopic As String = "href=""../topics/"
        Dim strxmlTopic As String = "type=""topic"" href="""
        Dim strditaConcept As String = "href=""../concepts/"
        Dim strxmlConcept As String = "type=""concept"" href="""
        Dim strditaTask As String = "href=""../tasks/"
        Dim strxmlTask As String = "type=""task"" href="""
        Dim strditaReference As String = "href=""../references/"
        Dim strxmlReference As String = "type=""reference"" href="""
        Dim text As String

        For Each filePath As String In filePaths
            ' Read the contents of the file and store to variable.
            Dim objReader As StreamReader = File.OpenText(filePath)
            text = objReader.ReadToEnd()
            objReader.Close()

            ' Replace the set of text and send the new value of 'text' document to variable.
            text = text.Replace(strditaTopic, strxmlTopic)
            text = text.Replace(strditaConcept, strxmlConcept)
            text = text.Replace(strditaTask, strxmlTask)
            text = text.Replace(strditaReference, strxmlReference)
            text = text.Replace(".dita""", ".xml""")
            text = text.Replace(".dita#", ".xml#")

            ' Write modifications of 'text' to the same spot.
            ' (Default encoding is UTF-8)
            Dim objWriter As StreamWriter = File.CreateText(filePath)
            objWriter.WriteLine(text)
            objWriter.Close()
        Next
    End Sub

    Sub RemoveXmlExtensions()
        ' Removes the .xml extension from every file in concepts, conrefs, references and tasks,
        ' so concepts\intro.xml ends up as concepts\intro; maps and images are untouched.
        ' Path.ChangeExtension with Nothing drops both the extension and its dot. Under Resume
        ' Next, a move that fails, for example because a file with the extensionless name already
        ' exists, leaves that file as .xml and the loop continues.
        On Error Resume Next     ' "Err" has the current error info
        Dim filePaths() As String
        Dim content As String
        Dim strVarConcepts As String = Me.txtLocationOfConvertFiles.Text & "\concepts"
        Dim strVarConrefs As String = Me.txtLocationOfConvertFiles.Text & "\conrefs"
        Dim strVarReferences As String = Me.txtLocationOfConvertFiles.Text & "\references"
        Dim strVarTasks As String = Me.txtLocationOfConvertFiles.Text & "\tasks"

        filePaths = Directory.GetFiles(strVarConcepts, "*.xml")
        For Each filePath As String In filePaths
            content = File.ReadAllText(filePath)
            Dim filename As String = Path.GetFileName(filePath)
            ' Rebuilds the full path from the folder and the file name. The result equals
            ' filePath, because GetFiles returns paths that begin with the folder passed in.
            Dim fixedFilePath As String = strVarConcepts & "\" & filename
            Dim renamedFilePath As String = Path.ChangeExtension(fixedFilePath, Nothing)
            File.Move(filePath, renamedFilePath)
        Next

        filePaths = Directory.GetFiles(strVarConrefs, "*.xml")
        For Each filePath As String In filePaths
            content = File.ReadAllText(filePath)
            Dim filename As String = Path.GetFileName(filePath)
            Dim fixedFilePath As String = strVarConrefs & "\" & filename
            Dim renamedFilePath As String = Path.ChangeExtension(fixedFilePath, Nothing)
            File.Move(filePath, renamedFilePath)
        Next

        filePaths = Directory.GetFiles(strVarReferences, "*.xml")
        For Each filePath As String In filePaths
            content = File.ReadAllText(filePath)
            Dim filename As String = Path.GetFileName(filePath)
            Dim fixedFilePath As String = strVarReferences & "\" & filename
            Dim renamedFilePath As String = Path.ChangeExtension(fixedFilePath, Nothing)
            File.Move(filePath, renamedFilePath)
        Next

        filePaths = Directory.GetFiles(strVarTasks, "*.xml")
        For Each filePath As String In filePaths
            content = File.ReadAllText(filePath)
            Dim filename As String = Path.GetFileName(filePath)
            Dim fixedFilePath As String = strVarTasks & "\" & filename
            Dim renamedFilePath As String = Path.ChangeExtension(fixedFilePath, Nothing)
            File.Move(filePath, renamedFilePath)
        Next

        If Err.Number = 57 Then
            Resume Next
        End If

    End Sub


    ''' <summary>
    ''' The update window is shown without blocking this form and is kept above all other windows.
    ''' </summary>
    Private Sub CheckForNewVersionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckForNewVersionToolStripMenuItem.Click
        With frmUpdate
            .Show()
            .TopMost = True
        End With
    End Sub

    ''' <summary>
    ''' Downloads a remote version list and compares each line with currentVersion, which here is a
    ''' version string. DownloadFile is called with its progress UI shown, a 5000 ms timeout and
    ''' overwrite enabled. For each non-empty line that differs, the user may pick a folder and
    ''' download the new build. Its file name is a prefix set in code plus the version with dots
    ''' turned into underscores, so 2.1.0 gives a name ending in 2_1_0.exe. The downloaded list is
    ''' deleted at the end.
    ''' </summary>
    Private Sub CheckForNewVersionOfDITATools(ByRef currentVersion As String, ByRef newVersionDownloadLink As String, ByRef versionInfoLink As String, ByRef versionInfoDownloadLocation As String)
        'CHECK FOR NEW VERSION OF DITATools
        On Error GoTo errHandler

        My.Computer.Network.DownloadFile(versionInfoLink, versionInfoDownloadLocation, Nothing, Nothing, True, 5000, True)
        Using reader As StreamReader = New StreamReader(versionInfoDownloadLocation)
            Dim line As String
            Do
                'READ THE CONTENTS OF THE VERSION FILE. THERE SHOULD ONLY BE A VERSION NUMBER.
                line = reader.ReadLine()

                ' The loop runs once more after the last line, when ReadLine returns Nothing. In
                ' Visual Basic, Nothing compares equal to "", so that final pass matches neither
                ' branch unless currentVersion itself is empty.
                If line <> currentVersion And line <> "" Then
                    If MsgBox("New version available: " & line & vbCrLf & "Do you wish to download it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim dialogbox As New FolderBrowserDialog
                        dialogbox.Description = "Select a folder where you want to save the new version of SelvoTix DITA Tools."
                        dialogbox.ShowDialog()

                        ' A cancelled folder dialog leaves SelectedPath empty, so nothing is
                        ' downloaded.
                        If dialogbox.SelectedPath <> "" Then
                            My.Computer.Network.DownloadFile(newVersionDownloadLink, dialogbox.SelectedPath & "\RalleVan" & line.Replace(".", "_") & ".exe")
                        End If
                    End If
                ElseIf line = currentVersion Then
                    MsgBox("You have the latest version of SelvoTix DITA Tools!")
                End If
            Loop Until line Is Nothing
        End Using

        'DELETE THE VERSION FILE.
        My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)

        Exit Sub

errHandler:
        ' Each listed error number has a set outcome. Errors 1 and 53 end the method quietly, 5
        ' shows a message asking the user to retry later, 20 resumes after the failing statement,
        ' and 57 deletes the downloaded list before resuming. Any other error shows its number and
        ' description.
        Select Case Err.Number
            Case 0 'NO ERROR -- No problem
                Exit Sub
            Case 1
                Exit Sub
            Case 5
                MsgBox("Timeout connecting to server. Please try again later." & vbCrLf & vbCrLf & _
                       "If this error persists, please contact Robin Quill.")
                Exit Sub
            Case 20 'device not ready
                Resume Next
            Case 53 'FILE WAS NOT FOUND
                Exit Sub
            Case 57 'DEVICE I/O ERROR.
                My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)
                Resume Next
            Case Else
                MsgBox(Err.Number & ": " & Err.Description & vbCrLf & vbCrLf & _
                       "If this error persists, please contact Robin Quill and provide the error number and description.")
                Exit Sub
        End Select
    End Sub

    Private Sub btnCheckforDITAOTUpdate_Click(sender As Object, e As EventArgs) Handles btnCheckforDITAOTUpdate.Click
        ' Despite its name, currentVersion holds the path of the local version file, not a version
        ' string; CheckForNewVersionOfDITAOTInstaller opens it to read the installed version. The
        ' remote list is downloaded to a set file under C:\temp, overwriting any earlier copy.
        Dim currentVersion As String = "C:\DITA-OT\DITA-OT-TALLENEX\tallenex_version.txt"
        Dim newVersionDownloadLink As String = "http://documentation.example/Help/SelvoTix_Tools/DITAOTInstaller/release/setup.exe"
        Dim versionInfoLink As String = "http://documentation.example/Help/SelvoTix_Tools/DITAOTInstaller/release/versioninfo.txt"
        Dim versionInfoDownloadLocation As String = "C:\temp\DITA-OT_versioninfo.txt"
        Call CheckForNewVersionOfDITAOTInstaller(currentVersion, newVersionDownloadLink, versionInfoLink, versionInfoDownloadLocation)

    End Sub

    ''' <summary>
    ''' Downloads the remote version list, then reads the first line of the local file named by
    ''' currentVersion into GlobalVariables.CurrentVersionText and compares each remote line with
    ''' it. An equal line shows the up-to-date message and picture. A different non-empty line shows
    ''' the new version in blue with the download button. The group box is expanded on every pass.
    ''' After the list is deleted, control runs on into errHandler, where Err.Number is 0 and no
    ''' message appears.
    ''' </summary>
    Private Sub CheckForNewVersionOfDITAOTInstaller(ByRef currentVersion As String, ByRef newVersionDownloadLink As String, ByRef versionInfoLink As String, ByRef versionInfoDownloadLocation As String)
        'CHECK FOR NEW VERSION OF THE DITA-OT INSTALLER
        On Error GoTo errHandler

        My.Computer.Network.DownloadFile(versionInfoLink, versionInfoDownloadLocation, String.Empty, String.Empty, True, 5000, True)
        Using reader As StreamReader = New StreamReader(currentVersion)
            GlobalVariables.CurrentVersionText = reader.ReadLine()
        End Using

        Using reader As StreamReader = New StreamReader(versionInfoDownloadLocation)
            Dim line As String
            Do
                'READ THE CONTENTS OF THE VERSION FILE. THERE SHOULD ONLY BE A VERSION NUMBER.
                line = reader.ReadLine()

                If line = GlobalVariables.CurrentVersionText Then

                    txtNewDITAOTVersion.Text = "You have the most current version available!" & vbCrLf & "Have a nice day!"
                    txtNewDITAOTVersion.Visible = True
                    btnDownloadDITAOT.Visible = False
                    picCoffee.Visible = True
                    picImportantBlue.Visible = False
                    lblNoDITAOTFound.Visible = False
                ElseIf line <> GlobalVariables.CurrentVersionText And line <> "" Then

                    With txtNewDITAOTVersion
                        .Text = "New version available!  " & line & vbCrLf & "Do you wish to download it?"
                        .ForeColor = Color.FromArgb(61, 150, 207)
                        .Visible = True
                    End With
                    btnDownloadDITAOT.Visible = True
                    picCoffee.Visible = False
                    picImportantBlue.Visible = False
                    lblNoDITAOTFound.Visible = False

                End If
                grpDITAOTUpdates.Size = New Size(471, 186)

            Loop Until line Is Nothing
        End Using

        'DELETE THE VERSION FILE.
        My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)

errHandler:
        ' An error in the download or in either read lands here and is shown by number and
        ' description. In that case the downloaded list is not deleted.
        If Err.Number <> 0 Then MsgBox(Err.Number & ": " & Err.Description)
        Exit Sub
    End Sub

    Private Sub LinkLabelCopy_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelCopy.LinkClicked
        Process.Start(GlobalVariables.WIKI_DitaOt)
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        ' Errors while opening the settings dialog are ignored, so a failure leaves the main
        ' window as it was.
        On Error Resume Next
        With frmSettings
            .StartPosition = FormStartPosition.CenterParent
            .ShowDialog()
        End With

    End Sub


    Private Sub TempUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs)
        frmUpdate.Show()
    End Sub


    Private Sub mnuTips_Click(sender As Object, e As EventArgs) Handles mnuTips.Click
        ' Unlike the tips opened on load, this window is shown without an owner.
        frmTips.Show()
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start(GlobalVariables.WIKI_Ditavals)
    End Sub

    Private Sub btnDitavalWizard_Click(sender As Object, e As EventArgs) Handles btnDitavalWizard.Click
        ' The DITAVAL panel is shown together with the installer panel rather than in place of it;
        ' pnlDitaval was placed at 155,35 during load.
        pnlInstaller.Visible = True
        pnlDitaval.Visible = True
        pnlConvert.Visible = False
        pnlWelcome.Visible = False

    End Sub

    Private Sub pnlWelcome_Paint(sender As Object, e As PaintEventArgs) Handles pnlWelcome.Paint

    End Sub

    Private Sub btnDitavalWizard_MouseHover(sender As Object, e As EventArgs) Handles btnDitavalWizard.MouseHover
        pnlInstallerDesc.Visible = False
        pnlConvertDesc.Visible = False
        pnlDitavalWiz.Visible = True
    End Sub

    Private Sub btnRunDitavalWizard_Click(sender As Object, e As EventArgs) Handles btnRunDitavalWizard.Click
        ' Shows the default frmDitavalCreator instance without blocking, so repeated clicks while
        ' it is open bring up the same window rather than new ones.
        frmDitavalCreator.Show()
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Process.Start(GlobalVariables.Help_Ditaval)
    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Process.Start(GlobalVariables.Help_DITAOT)
    End Sub

    Private Sub btnDownloadDITAOT_Click(sender As Object, e As EventArgs) Handles btnDownloadDITAOT.Click
        Process.Start(GlobalVariables.LocationOfDitaOtOnServer)
    End Sub

    Private Sub CheckForDITAUsingRegistryLocation()
        ' The stored setting is passed as the path of the local version file, so it must name that
        ' file. When the setting is unset, the empty path makes the StreamReader fail, and
        ' CheckForNewVersionOfDITAOTInstaller shows that error.
        Dim currentVersion As String = GetSetting("SelvoTix DITA Tools", "Locations", "DITAOT")
        Dim newVersionDownloadLink As String = "http://documentation.example/Help/SelvoTix_Tools/DITAOTInstaller/release/setup.exe"
        Dim versionInfoLink As String = "http://documentation.example/Help/SelvoTix_Tools/DITAOTInstaller/release/versioninfo.txt"
        Dim versionInfoDownloadLocation As String = "C:\temp\DITA-OT_versioninfo.txt"
        Call CheckForNewVersionOfDITAOTInstaller(currentVersion, newVersionDownloadLink, versionInfoLink, versionInfoDownloadLocation)
    End Sub


    Private Sub CheckForDITAUsingCode()
        ' The same check as btnCheckforDITAOTUpdate_Click, with the version file path set in code.
        Dim currentVersion As String = "C:\DITA-OT\DITA-OT-TALLENEX\tallenex_version.txt"
        Dim newVersionDownloadLink As String = "http://documentation.example/Help/SelvoTix_Tools/DITAOTInstaller/release/setup.exe"
        Dim versionInfoLink As String = "http://documentation.example/Help/SelvoTix_Tools/DITAOTInstaller/release/versioninfo.txt"
        Dim versionInfoDownloadLocation As String = "C:\temp\DITA-OT_versioninfo.txt"
        CheckForNewVersionOfDITAOTInstaller(currentVersion, newVersionDownloadLink, versionInfoLink, versionInfoDownloadLocation)
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        ' The click counter lives in GlobalVariables, so it persists between clicks. Every third
        ' click reveals the content crawler button, which is hidden on load, and starts the count
        ' again from zero. Nothing in this class hides the button again after that.
        GlobalVariables.ClickCount += 1
        If GlobalVariables.ClickCount = 3 Then
            btnContentCrawler.Visible = True
            GlobalVariables.ClickCount = 0
        End If

    End Sub

    Private Sub btnContentCrawler_Click(sender As Object, e As EventArgs) Handles btnContentCrawler.Click
        frmContentCrawler.Show()
    End Sub
End Class

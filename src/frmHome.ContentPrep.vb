' Prepares a folder of DITA content for later processing and checks a server for a newer toolkit
' installer. The conversion starts in btnBeginConversion_Click, which calls CheckFoldersAndFiles
' on the UI thread to count the seven expected subfolders, create any that are missing and ask the
' user to confirm, then starts BackgroundWorker1. Its DoWork handler runs the steps in a fixed
' order: .dita files become .xml, read-only flags are cleared, and after MoveAllTopicFiles,
' ProcessContentFiles rewrites image paths, links, conrefs and topic markup in place, followed by
' ReplaceGenericTopicId, ProcessDitamaps and RemoveXmlExtensions. The steps share the location
' text box and form fields such as CancelStatus, ErrorsInCheckingFolders, FilesFoundCount and
' BadLocationOfConvertFiles.
Imports System.IO
Imports System.IO.Directory
Imports System.IO.File
Imports System.IO.Path
Imports System.Text.RegularExpressions
Imports System.Xml
Imports System.Xml.XPath

Partial Public Class frmHome

    'Membe Variables

    '
    '
    Private Sub CheckForNewVersionOfDITAOTInstaller(ByRef currentVersion As String, _
                                                   ByRef newVersionDownloadLink As String, _
                                                   ByRef versionInfoLink As String, _
                                                   ByRef versionInfoDownloadLocation As String)

        ' Any failure in the download, the two reads or the delete jumps to DidntWork, which
        ' restores the cursor, deletes the downloaded file and ends the method without a message.
        ' The download uses no credentials, shows progress UI, allows a 5 second connection
        ' timeout and overwrites an existing file.
        On Error GoTo DidntWork
        '
        'Set cursor to waiting
        Me.Cursor = Cursors.WaitCursor
        '
        'Download version info file
        '
        My.Computer.Network.DownloadFile(versionInfoLink, versionInfoDownloadLocation, "", "", True, 5000, True)
        '
        'The following reads from the current version file - should only contain one line
        Using sr As StreamReader = New StreamReader(currentVersion)
            ' Only the first line of the local version file is kept, in a form field, and every
            ' line of the downloaded file is compared with it.
            CurrentVersionText = sr.ReadLine()
        End Using
        '
        'Open the file for reading
        Using versionSR As StreamReader = New StreamReader(versionInfoDownloadLocation)
            Dim newVersionOnServer As String
            Do
                'Read lines from the file until the end of the file is reached
                newVersionOnServer = versionSR.ReadLine()
                '
                'Compare version numbers
                '
                If newVersionOnServer = CurrentVersionText Then
                    'Current version is the most current version
                    txtNewDITAOTVersion.Text = "You have the most current version!" & vbCrLf & _
                        "Have a nice day!"
                    ' Up-to-date state: the message and the coffee picture are shown, while the
                    ' download button, the instruction and the warning picture and label are
                    ' hidden.
                    txtNewDITAOTVersion.Visible = True
                    btnDownloadDITAOT.Visible = False
                    picCoffee.Visible = True
                    picImportantBlue.Visible = False
                    lblNoDITAOTFound.Visible = False
                    txtInstruction.Visible = False

                ElseIf newVersionOnServer <> CurrentVersionText And _
                    newVersionOnServer <> "" Then
                    'New version found on server
                    With txtNewDITAOTVersion
                        ' The server's line is shown as it stands after the heading, and the
                        ' download button and instruction are shown so the user can act on it.
                        .Text = "New version available!  " & newVersionOnServer & vbCrLf & _
                            "Do you wish to download it?"
                        .ForeColor = Color.FromArgb(61, 150, 207)
                        .Visible = True
                    End With
                    btnDownloadDITAOT.Visible = True
                    txtInstruction.Visible = True
                    picCoffee.Visible = False
                    picImportantBlue.Visible = False
                    lblNoDITAOTFound.Visible = False

                End If
                'Resize and place group box
                grpDITAOTUpdates.Size = New Size(526, 180)
                '

            Loop Until newVersionOnServer Is Nothing
            '
        End Using
        'Set cursor to default
        Me.Cursor = Cursors.Default
        'Delete version info file
        My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)
        '
        Exit Sub
' Reached from any failing statement above; the downloaded file is deleted only if it exists,
' since the download itself may be the step that failed.
DidntWork:
        Me.Cursor = Cursors.Default
        If File.Exists(versionInfoDownloadLocation) Then File.Delete(versionInfoDownloadLocation)
    End Sub

    '**************************************************************************
    Private Sub picHome_VasontPrep_Click(sender As Object, e As EventArgs)
        ' Swaps the two panels so the home panel replaces the preparation panel.
        pnlHome.Visible = True
        pnlVasontPrep.Visible = False
    End Sub

    Private Sub btnContentCrawler_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles btnContentCrawler.Click
        ' Shows the form's default instance, so repeated clicks reuse that instance while it stays
        ' open.
        frmContentCrawler.Show()

    End Sub

    Private Sub btnSelectConvertFileLocation_Click(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) Handles btnSelectConvertFileLocation.Click

        ' Switches the box to normal text styling, since it may still hold the placeholder prompt
        ' that DoWork later treats as no location.
        With txtLocationOfConvertFiles
            .TextAlign = HorizontalAlignment.Left
            .ForeColor = Color.Black
        End With
        'Instantiate a new dialog box for the user to selection the location of
        'files to be converted
        Dim browseConvertFiles As New FolderBrowserDialog

        ' The dialog tree is rooted at the desktop; the starting selection comes from the text
        ' box, or the C drive root when the box is empty.
        browseConvertFiles.RootFolder = Environment.SpecialFolder.Desktop
        'Feed any text in the txtLocationOfConvertFiles textbox into the selected
        'path of the dialog box
        If txtLocationOfConvertFiles.Text = "" Then
            browseConvertFiles.SelectedPath = "C:\"
        Else
            browseConvertFiles.SelectedPath = txtLocationOfConvertFiles.Text
        End If
        browseConvertFiles.Description = "Select the location of the files to convert"
        'If this is selected, put that location in the textbox
        If browseConvertFiles.ShowDialog = DialogResult.OK Then
            ' If the dialog is cancelled the box keeps its text, and the next statement saves that
            ' text to the setting either way.
            txtLocationOfConvertFiles.Text = browseConvertFiles.SelectedPath
        End If
        'Save the location to the application settings file
        My.Settings.ContentLoadLocation = txtLocationOfConvertFiles.Text

    End Sub

    ''' <summary>
    ''' Runs the whole preparation: settings save, folder check and confirmation on the UI thread,
    ''' then the file work on BackgroundWorker1. The button stays disabled once the worker starts;
    ''' it is re-enabled here on a folder error, and inside CheckFoldersAndFiles when the user
    ''' cancels.
    ''' </summary>
    Private Sub btnBeginConversion_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles btnBeginConversion.Click
        '
        btnBeginConversion.Enabled = False
        ' Cleared before the check, because CheckFoldersAndFiles sets it to True only when the
        ' user cancels and leaves it untouched when it fails early.
        CancelStatus = False

        ' Saved before the check, so the chosen location is kept even if the check fails or the
        ' user cancels.
        If cbSaveAsDefaultLocation.Checked Then
            My.Settings.ContentLoadLocation = txtLocationOfConvertFiles.Text
        End If
        'Check folders and files before beginning process and setting up running message
        CheckFoldersAndFiles()
        '
        'Were there errors in checking the folders and files?
        If ErrorsInCheckingFolders = True Then
            'There was an error - look into it
            MsgBox("The expected files or folders were not found in: " & _
                   txtLocationOfConvertFiles.Text & vbCrLf & vbCrLf & _
                   "Please verify all necessary folders are in place. Please verify the files in your selected location and try again.", _
                   vbOKOnly, "SelvoTix DITA Tools - Folder not found")
            btnBeginConversion.Enabled = True
            '
        ElseIf CancelStatus = False Then
            'Show line wait and try {steps}
            picWaitLoader.Visible = True
            ' Reached only when the folder check raised no error and the user answered OK.
            lblPleaseWait.Visible = True
            '
            ' A missing location is reported by BackgroundWorker1_RunWorkerCompleted.
            BackgroundWorker1.RunWorkerAsync()
            '
        ElseIf CancelStatus = False Then
            Exit Sub

            Select Case Err.Number
                Case 0, 76
                    Resume Next
            End Select

            MsgBox(Err.Number & ": " & Err.Description & vbCrLf & vbCrLf & _
                   "If you continue to receive this error, contact Sam.")

        End If
    End Sub

    ''' <summary>
    ''' Counts the top-level files in each of the seven content subfolders, creates any subfolder
    ''' that is missing, and asks the user whether to continue. Its results reach the caller through
    ''' ErrorsInCheckingFolders, CancelStatus and FilesFoundCount.
    ''' </summary>
    Public Sub CheckFoldersAndFiles()
        On Error GoTo DidntWork
        ' Cleared so that a failure of an earlier check does not refuse this one.
        ErrorsInCheckingFolders = False
        '
        'Code used from Merge DITA Files tool (with modifications)
        '
        'Check the folder structure
        Dim fileLoc As String = txtLocationOfConvertFiles.Text
        '
        Dim subfolderLocation As String
        Dim fileArray As String()

        ' Per-folder counts for the summary box; FilesFoundCount is the running total across all
        ' seven.
        Dim conceptsCount As Integer = 0
        Dim conrefsCount As Integer = 0
        Dim imagesCount As Integer = 0
        Dim mapsCount As Integer = 0
        Dim referencesCount As Integer = 0
        Dim tasksCount As Integer = 0
        Dim topicsCount As Integer = 0

        ' An empty location makes this constructor throw ArgumentException before any folder is
        ' checked, so no summary box appears and the handler below leaves ErrorsInCheckingFolders
        ' False.
        Dim fileLocation As New DirectoryInfo(fileLoc)
        ' Reset on every check so a second run does not add to the first run's total.
        FilesFoundCount = 0
        'Concepts location
        subfolderLocation = fileLoc & "\concepts\"
        ' Example: a concepts folder holding three files of any type adds 3 to both conceptsCount
        ' and FilesFoundCount; subfolders below it are not counted.
        If IO.Directory.Exists(subfolderLocation) Then
            fileArray = IO.Directory.GetFiles(fileLoc & "\concepts\", "*.*", SearchOption.TopDirectoryOnly)
            For Each fileName As String In fileArray
                conceptsCount += 1
                FilesFoundCount += 1
            Next
        Else
            ' A missing subfolder is created empty and counts as zero, so the later steps that
            ' list this folder do not fail on it.
            My.Computer.FileSystem.CreateDirectory(subfolderLocation)
        End If

        'Conrefs loaction
        subfolderLocation = fileLoc & "\conrefs\"
        If IO.Directory.Exists(subfolderLocation) Then
            fileArray = IO.Directory.GetFiles(fileLoc & "\conrefs\", "*.*", SearchOption.TopDirectoryOnly)
            For Each fileName As String In fileArray
                conrefsCount += 1
                FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(subfolderLocation)
        End If

        'Images locations
        subfolderLocation = fileLoc & "\images\"
        If IO.Directory.Exists(subfolderLocation) Then
            fileArray = IO.Directory.GetFiles(fileLoc & "\images\", "*.*", SearchOption.TopDirectoryOnly)
            For Each fileName As String In fileArray
                imagesCount += 1
                FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(subfolderLocation)
        End If

        'Maps location
        subfolderLocation = fileLoc & "\maps\"
        If IO.Directory.Exists(subfolderLocation) Then
            fileArray = IO.Directory.GetFiles(fileLoc & "\maps\", "*.*", SearchOption.TopDirectoryOnly)
            For Each fileName As String In fileArray
                mapsCount += 1
                FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(subfolderLocation)
        End If

        'References location
        subfolderLocation = fileLoc & "\references\"
        If IO.Directory.Exists(subfolderLocation) Then
            fileArray = IO.Directory.GetFiles(subfolderLocation, "*.*", SearchOption.TopDirectoryOnly)
            For Each fileName As String In fileArray
                referencesCount += 1
                FilesFoundCount += 1

            Next
        Else
            My.Computer.FileSystem.CreateDirectory(subfolderLocation)
        End If

        'Tasks location
        subfolderLocation = fileLoc & "\tasks\"
        If IO.Directory.Exists(subfolderLocation) Then
            fileArray = IO.Directory.GetFiles(fileLoc & "\tasks\", "*.*", SearchOption.TopDirectoryOnly)
            For Each fileName As String In fileArray
                tasksCount += 1
                FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(subfolderLocation)
        End If

        'TOpics location
        subfolderLocation = fileLoc & "\topics\"
        If IO.Directory.Exists(subfolderLocation) Then
            fileArray = IO.Directory.GetFiles(fileLoc & "\topics\", "*.*", SearchOption.TopDirectoryOnly)
            For Each fileName As String In fileArray
                topicsCount += 1
                FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(subfolderLocation)
        End If

        'Process has begun - display a message box to ask how they'd like to proceed
        Dim title As String = "SelvoTix DITA Tools - Number of files found in selected location"
        Dim style As MsgBoxStyle = MsgBoxStyle.OkCancel
        ' Total Files is FilesFoundCount, the sum of the seven counts; for example 3 concepts and
        ' 2 tasks with the other folders empty gives 5.
        Dim msg As String = "The following file types and their amounts have been identified." & vbCrLf & vbCrLf & _
            "Concepts = " & conceptsCount & vbCrLf & _
            "Conrefs = " & conrefsCount & vbCrLf & _
            "Images = " & imagesCount & vbCrLf & _
            "Ditamaps = " & mapsCount & vbCrLf & _
            "References = " & referencesCount & vbCrLf & _
            "Tasks = " & tasksCount & vbCrLf & _
            "Topics = " & topicsCount & vbCrLf & _
            "___________________________" & vbCrLf & _
            "Total Files = " & FilesFoundCount & vbCrLf & vbCrLf & _
            "Do you want to continue preparing the files?"
        Dim response As MsgBoxResult = MsgBox(msg, style, title)

        ' OK keeps the button disabled and CancelStatus False, which lets the caller start the
        ' worker; any other answer re-enables the button and sets CancelStatus so the caller skips
        ' the run.
        If response = MsgBoxResult.Ok Then
            btnBeginConversion.Enabled = False
            CancelStatus = False
        Else
            btnBeginConversion.Enabled = True
            CancelStatus = True
        End If
        Exit Sub
        '
DidntWork:
        Select Case Err.Number
            Case 0
                Resume Next
            ' A failure to list or create a subfolder, such as 76 "Path not found" or access
            ' denied, is reported by the caller with the folder-not-found message. A location that
            ' is no path at all, such as an empty box, is left to the worker, which refuses it.
            Case Else
                ErrorsInCheckingFolders = Not TypeOf Err.GetException() Is ArgumentException
        End Select
        '
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. The location is checked first, then each step works on the files
    ''' the previous one left, in this order.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, _
                                         ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' Both an empty box and the placeholder prompt mean no location was chosen; the flag is
        ' left for the completion handler and no files are touched.
        If txtLocationOfConvertFiles.Text = "" _
            Or txtLocationOfConvertFiles.Text = "Select the location of the files to convert.  -->" Then
            BadLocationOfConvertFiles = True
            Exit Sub
        End If

        ' Must run before ProcessContentFiles, because that method lists only *.xml files.
        ChangeFileExtensions()

        ' Cleared before the rewrite passes, since File.CreateText cannot open a read-only file
        ' for writing.
        RemoveReadOnlyStatus()

        MoveAllTopicFiles()

        ProcessContentFiles()

        ReplaceGenericTopicId()

        ProcessDitamaps()

        RemoveXmlExtensions()


    End Sub

    ''' <summary>
    ''' Renames every *.dita file in the concepts, conrefs, references, tasks and topics folders to
    ''' the same name with .xml; the images and maps folders are left alone. The first failure, for
    ''' example a folder that cannot be listed or a target .xml name that already exists, jumps to
    ''' DidntWork, and the remaining files and folders are not renamed.
    ''' </summary>
    Public Sub ChangeFileExtensions()
        'Convert from .DITA to .dita or .xml for oXygen processing
        On Error GoTo DidntWork
        '
        Dim filePath As String
        '
        For Each fileName As String In IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\concepts", "*.dita")
            ' Example: concepts\intro.dita becomes concepts\intro.xml. The search pattern ignores
            ' case on Windows, so intro.DITA is renamed too.
            filePath = IO.Path.ChangeExtension(fileName, ".xml")
            IO.File.Move(fileName, filePath)
        Next fileName
        '
        For Each fileName As String In IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\conrefs", "*.dita")
            filePath = IO.Path.ChangeExtension(fileName, ".xml")
            IO.File.Move(fileName, filePath)
        Next fileName
        '
        For Each fileName As String In IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\references", "*.dita")
            filePath = IO.Path.ChangeExtension(fileName, ".xml")
            IO.File.Move(fileName, filePath)
        Next fileName
        '
        For Each fileName As String In IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\tasks", "*.dita")
            filePath = IO.Path.ChangeExtension(fileName, ".xml")
            IO.File.Move(fileName, filePath)
        Next fileName
        '
        For Each fileName As String In IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\topics", "*.dita")
            filePath = IO.Path.ChangeExtension(fileName, ".xml")
            IO.File.Move(fileName, filePath)
        Next fileName

        Exit Sub
        '
DidntWork:
        If Err.Number = 0 Then
            ' The method runs on the worker thread, so the message box is raised through Invoke on
            ' the form's UI thread.
            Invoke(New Action(Of String)(Sub(message) MsgBox(message)), Err.Description)
        Else
            Invoke(New Action(Of String)(Sub(message) MsgBox(message)), Err.Number & ": " & Err.Description)
        End If
    End Sub

    ''' <summary>
    ''' Clears the read-only flag on the files in all seven content subfolders. Errors are skipped
    ''' one statement at a time, so a file or folder that cannot be read or changed does not stop
    ''' the method.
    ''' </summary>
    Public Sub RemoveReadOnlyStatus()
        On Error Resume Next
        '
        'Concepts folder
        Dim fileNames As String() = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\concepts", "*.*")
        '
        For Each fileName As String In fileNames

            Dim attributes As FileAttributes = File.GetAttributes(fileName)

            ' The And keeps only the ReadOnly bit, so a file that is also Archive or Hidden still
            ' passes the test; files already writable are left as they are.
            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                ' The value returned by ContentPrep.RemoveAttribute replaces the whole attribute
                ' set in the next statement, so any other flags the file should keep must be
                ' carried in it.
                attributes = ContentPrep.RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(fileName, attributes)
                ' Console output only; nothing is shown to the user.
                System.Console.WriteLine("The {0} file is no longer readonly.", fileName)
            End If

        Next fileName
        '
        'Conrefs folder
        fileNames = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\conrefs", "*.*")
        '
        For Each fileName As String In fileNames

            Dim attributes As FileAttributes = File.GetAttributes(fileName)

            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = ContentPrep.RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(fileName, attributes)
                System.Console.WriteLine("The {0} file is no longer readonly.", fileName)
            End If

        Next fileName
        '
        ' Images folder
        fileNames = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\images", "*.*")
        '
        For Each fileName As String In fileNames

            Dim attributes As FileAttributes = File.GetAttributes(fileName)

            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = ContentPrep.RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(fileName, attributes)
                System.Console.WriteLine("The {0} file is no longer readonly.", fileName)
            End If

        Next fileName
        '
        ' Maps folder
        fileNames = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\maps", "*.*")
        '
        For Each fileName As String In fileNames

            Dim attributes As FileAttributes = File.GetAttributes(fileName)

            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = ContentPrep.RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(fileName, attributes)
                System.Console.WriteLine("The {0} file is no longer readonly.", fileName)
            End If

        Next fileName
        '
        ' References folder
        fileNames = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\references", "*.*")
        '
        For Each fileName As String In fileNames

            Dim attributes As FileAttributes = File.GetAttributes(fileName)

            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = ContentPrep.RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(fileName, attributes)
                System.Console.WriteLine("The {0} file is no longer readonly.", fileName)
            End If

        Next fileName
        '
        ' Tasks folder
        fileNames = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\tasks", "*.*")
        '
        For Each fileName As String In fileNames

            Dim attributes As FileAttributes = File.GetAttributes(fileName)

            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = ContentPrep.RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(fileName, attributes)
                System.Console.WriteLine("The {0} file is no longer readonly.", fileName)
            End If

        Next fileName
        '
        ' Topics folder
        fileNames = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\topics", "*.*")
        '
        For Each fileName As String In fileNames

            Dim attributes As FileAttributes = File.GetAttributes(fileName)

            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = ContentPrep.RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(fileName, attributes)
                System.Console.WriteLine("The {0} file is no longer readonly.", fileName)
            End If

        Next fileName
    End Sub

    ''' <summary>
    ''' Rewrites the prepared .xml files in place with plain text replacements in two passes. The
    ''' first pass strips ../images/ from the concepts, conrefs, references, tasks and topics files;
    ''' the second turns relative links, conrefs and topic markup into concept markup in every
    ''' folder except conrefs. Errors are skipped one statement at a time.
    ''' </summary>
    Public Sub ProcessContentFiles()
        '
        On Error Resume Next
        '
        ' Replace image link names
        Dim fileNames As String() = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\concepts", "*.xml")
        Dim NewContent As String
        Dim controlWriter As StreamWriter
        Dim controlReader As StreamReader
        '
        For Each fileName As String In fileNames
            controlReader = File.OpenText(fileName)
            NewContent = controlReader.ReadToEnd()
            controlReader.Close()
            ' Example: <image href="../images/logo.png"/> becomes <image href="logo.png"/>, so
            ' image references name the file alone.
            NewContent = NewContent.Replace("../images/", "")
            controlWriter = File.CreateText(fileName)
            ' File.CreateText truncates the file, which is why the whole content was read and the
            ' reader closed first; WriteLine adds a line break at the end on each rewrite.
            controlWriter.WriteLine(NewContent)
            controlWriter.Close()
        Next fileName
        '
        ' Replace link file names
        fileNames = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\conrefs", "*.xml")
        '
        For Each fileName As String In fileNames
            controlReader = File.OpenText(fileName)
            NewContent = controlReader.ReadToEnd()
            controlReader.Close()
            NewContent = NewContent.Replace("../images/", "")
            controlWriter = File.CreateText(fileName)
            controlWriter.WriteLine(NewContent)
            controlWriter.Close()
        Next fileName
        '
        ' Replace link file names
        fileNames = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\references", "*.xml")
        '
        For Each fileName As String In fileNames
            controlReader = File.OpenText(fileName)
            NewContent = controlReader.ReadToEnd()
            controlReader.Close()
            NewContent = NewContent.Replace("../images/", "")
            controlWriter = File.CreateText(fileName)
            controlWriter.WriteLine(NewContent)
            controlWriter.Close()
        Next fileName
        '
        ' Replace link file names
        fileNames = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\tasks", "*.xml")
        '
        For Each fileName As String In fileNames
            controlReader = File.OpenText(fileName)
            NewContent = controlReader.ReadToEnd()
            controlReader.Close()
            NewContent = NewContent.Replace("../images/", "")
            controlWriter = File.CreateText(fileName)
            controlWriter.WriteLine(NewContent)
            controlWriter.Close()
        Next fileName

        ' Replace link file names
        fileNames = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\topics", "*.xml")
        '
        For Each fileName As String In fileNames
            controlReader = File.OpenText(fileName)
            NewContent = controlReader.ReadToEnd()
            controlReader.Close()
            NewContent = NewContent.Replace("../images/", "")
            controlWriter = File.CreateText(fileName)
            controlWriter.WriteLine(NewContent)
            controlWriter.Close()
        Next fileName
        '
        '
        Dim oldFilePathToTopics As String = "href=""../topics/"
        Dim newFilePathToTopics As String = "type=""topic"" href="""
        Dim oldFilePathToConcepts As String = "href=""../concepts/"
        Dim newFilePathToConcepts As String = "type=""concept"" href="""
        Dim oldFilePathToTasks As String = "href=""../tasks/"
        Dim newFilePathToTasks As String = "type=""task"" href="""
        Dim oldFilePathToReferences As String = "href=""../references/"
        Dim newFilePathToReferences As String = "type=""reference"" href="""
        ' Like the href patterns, this has no closing quote, so it matches any conref into the
        ' conrefs folder.
        ' Together with the .dita# replacement below, conref="../conrefs/shared.dita#c1/p1"
        ' becomes conref="shared.xml#c1/p1".
        Dim oldConref As String = "conref=""../conrefs/"
        Dim newConref As String = "conref="""
        '============================================
        'Code from Content-Prep
        '============================================
        '
        'Concepts
        ' Only *.xml files are listed here, which is why ChangeFileExtensions must run before this
        ' method.
        fileNames = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\concepts", "*.xml")
        '
        For Each fileName As String In fileNames
            '
            Dim fileReader As StreamReader
            fileReader = File.OpenText(fileName)
            Dim fileContent As String = fileReader.ReadToEnd()
            'Close this file before proceeding - close the file re-use it later
            fileReader.Close()
            '
            fileContent = fileContent.Replace(oldFilePathToTopics, newFilePathToTopics)
            fileContent = fileContent.Replace(oldFilePathToConcepts, newFilePathToConcepts)
            fileContent = fileContent.Replace(oldFilePathToTasks, newFilePathToTasks)
            fileContent = fileContent.Replace(oldFilePathToReferences, newFilePathToReferences)
            fileContent = fileContent.Replace(oldConref, newConref)
            fileContent = fileContent.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            ' The quoted public DTD address is replaced by topic.dtd, which the topic.dtd
            ' replacement further down then turns into concept.dtd; that order matters, since
            ' replacing topic.dtd first would alter the address and this match would no longer
            ' find it.
            fileContent = fileContent.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", "topic.dtd")
            ' Opening body tags, with or without attributes, become conbody; the next line renames
            ' the closing tags.
            fileContent = fileContent.Replace("<body", "<conbody")
            fileContent = fileContent.Replace("/body>", "/conbody>")
            ' The lookahead requires whitespace or > after the name, so <topic id="a"> and <topic>
            ' change while <topicref> and <topicmeta> keep their names.
            fileContent = Regex.Replace(fileContent, "<topic(?=[\s>])", "<concept")
            fileContent = fileContent.Replace("/topic>", "/concept>")
            ' This also renames a topic.dtd reference that was already in the file, not only the
            ' one made from the public address above.
            fileContent = fileContent.Replace("topic.dtd", "concept.dtd")
            ' Only .dita followed by a quote or # is changed, so link targets such as "a.dita" and
            ' "a.dita#id" become .xml, while "a.ditamap" and other text containing .dita stay as
            ' they are.
            fileContent = fileContent.Replace(".dita""", ".xml""")
            fileContent = fileContent.Replace(".dita#", ".xml#")
            '
            controlWriter = File.CreateText(fileName)
            controlWriter.WriteLine(fileContent)
            controlWriter.Close()
        Next fileName
        '
        'References
        fileNames = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\references", "*.xml")
        '
        For Each fileName As String In fileNames
            '
            Dim fileReader As StreamReader
            fileReader = File.OpenText(fileName)
            Dim fileContent As String = fileReader.ReadToEnd()
            'Close this file before proceeding - close the file re-use it later
            fileReader.Close()
            '
            fileContent = fileContent.Replace(oldFilePathToTopics, newFilePathToTopics)
            fileContent = fileContent.Replace(oldFilePathToConcepts, newFilePathToConcepts)
            fileContent = fileContent.Replace(oldFilePathToTasks, newFilePathToTasks)
            fileContent = fileContent.Replace(oldFilePathToReferences, newFilePathToReferences)
            fileContent = fileContent.Replace(oldConref, newConref)
            fileContent = fileContent.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            fileContent = fileContent.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", "topic.dtd")
            fileContent = fileContent.Replace("<body", "<conbody")
            fileContent = fileContent.Replace("/body>", "/conbody>")
            ' As in the concepts pass, a topic element becomes a concept, opening and closing tags
            ' alike, to match the concept doctype and body.
            fileContent = Regex.Replace(fileContent, "<topic(?=[\s>])", "<concept")
            fileContent = fileContent.Replace("/topic>", "/concept>")
            fileContent = fileContent.Replace("topic.dtd", "concept.dtd")
            fileContent = fileContent.Replace(".dita""", ".xml""")
            fileContent = fileContent.Replace(".dita#", ".xml#")
            '
            controlWriter = File.CreateText(fileName)
            controlWriter.WriteLine(fileContent)
            controlWriter.Close()
        Next fileName
        '
        'Tasks
        fileNames = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\tasks", "*.xml")
        '
        For Each fileName As String In fileNames
            '
            Dim fileReader As StreamReader
            ' Task files get exactly the same concept conversion as the other folders, so their
            ' root element becomes concept and their body conbody.
            fileReader = File.OpenText(fileName)
            Dim fileContent As String = fileReader.ReadToEnd()
            'Close this file before proceeding - close the file re-use it later
            fileReader.Close()
            '
            fileContent = fileContent.Replace(oldFilePathToTopics, newFilePathToTopics)
            fileContent = fileContent.Replace(oldFilePathToConcepts, newFilePathToConcepts)
            fileContent = fileContent.Replace(oldFilePathToTasks, newFilePathToTasks)
            fileContent = fileContent.Replace(oldFilePathToReferences, newFilePathToReferences)
            fileContent = fileContent.Replace(oldConref, newConref)
            fileContent = fileContent.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            fileContent = fileContent.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", "topic.dtd")
            fileContent = fileContent.Replace("<body", "<conbody")
            fileContent = fileContent.Replace("/body>", "/conbody>")
            fileContent = Regex.Replace(fileContent, "<topic(?=[\s>])", "<concept")
            fileContent = fileContent.Replace("/topic>", "/concept>")
            fileContent = fileContent.Replace("topic.dtd", "concept.dtd")
            fileContent = fileContent.Replace(".dita""", ".xml""")
            fileContent = fileContent.Replace(".dita#", ".xml#")
            '
            controlWriter = File.CreateText(fileName)
            controlWriter.WriteLine(fileContent)
            controlWriter.Close()
        Next fileName
        '
        'Topics
        fileNames = IO.Directory.GetFiles(txtLocationOfConvertFiles.Text & "\topics", "*.xml")
        '
        For Each fileName As String In fileNames
            '
            Dim fileReader As StreamReader
            ' The topics folder runs the same sequence again; a change to one pass must be
            ' repeated in the others to keep the folders converted alike.
            fileReader = File.OpenText(fileName)
            Dim fileContent As String = fileReader.ReadToEnd()
            'Close this file before proceeding - close the file re-use it later
            fileReader.Close()
            '
            fileContent = fileContent.Replace(oldFilePathToTopics, newFilePathToTopics)
            fileContent = fileContent.Replace(oldFilePathToConcepts, newFilePathToConcepts)
            fileContent = fileContent.Replace(oldFilePathToTasks, newFilePathToTasks)
            fileContent = fileContent.Replace(oldFilePathToReferences, newFilePathToReferences)
            fileContent = fileContent.Replace(oldConref, newConref)
            fileContent = fileContent.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            fileContent = fileContent.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", "topic.dtd")
            fileContent = fileContent.Replace("<body", "<conbody")
            fileContent = fileContent.Replace("/body>", "/conbody>")
            fileContent = Regex.Replace(fileContent, "<topic(?=[\s>])", "<concept")
            fileContent = fileContent.Replace("/topic>", "/concept>")
            fileContent = fileContent.Replace("topic.dtd", "concept.dtd")
            fileContent = fileContent.Replace(".dita""", ".xml""")
            fileContent = fileContent.Replace(".dita#", ".xml#")
            '
            controlWriter = File.CreateText(fileName)
            ' As in the first pass, this rewrite ends the file with an added line break, so each
            ' run adds two line breaks to files in these four folders.
            controlWriter.WriteLine(fileContent)
            controlWriter.Close()
        Next fileName
        '
    End Sub
End Class

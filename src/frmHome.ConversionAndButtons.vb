Imports System.IO

Partial Public Class frmHome

#Region " 7 Select the location of the files to convert to DITA - Appendix G"
    ''' <summary>
    ''' Gives each XML file in the concepts, conrefs, references, tasks and topics subfolders of the
    ''' chosen location an id taken from its own file name. It does this by plain text replacement
    ''' of the three placeholder words in each file. All five loops run the same three replacements,
    ''' so a file in any folder gets all three placeholders rewritten. With On Error Resume Next, a
    ''' failing file or missing folder neither stops the method nor shows a message.
    ''' </summary>
    Sub ReplaceGenericTopicId()
        On Error Resume Next

        'Change conceptId in the concepts folder to the file name of the topic 
        Dim strFileName As String
        Dim sr As StreamReader
        Dim sw As StreamWriter
        Dim sfoutput As String

        ' Only files directly in the folder with an .xml extension are read; subfolders are not
        ' searched.
        For Each eachFile As String In Directory.GetFiles(txtLocationOfConvertFiles.Text & "\concepts", "*.xml")
            ' Example: concepts\install_guide.xml yields install_guide, which replaces each
            ' placeholder below.
            strFileName = System.IO.Path.GetFileNameWithoutExtension(eachFile)
            'Open the file to read from. 
            sr = File.OpenText(eachFile)
            'read all data from file to string name sfoutput
            sfoutput = sr.ReadToEnd()
            sr.Close()

            'Modify the chosen fields within sfoutput
            sfoutput = sfoutput.Replace("conceptId", strFileName)
            sfoutput = sfoutput.Replace("referenceId", strFileName)
            sfoutput = sfoutput.Replace("taskId", strFileName)

            'Write all of the changed data back to the file. 
            sw = File.CreateText(eachFile)
            ' WriteLine appends a line break after the content, so each run adds one more newline
            ' at the end of the file.
            sw.WriteLine(sfoutput)
            sw.Close()

        Next eachFile

        'Change conrefId in the conrefs folder to the file name of the topic 
        For Each eachFile As String In Directory.GetFiles(txtLocationOfConvertFiles.Text & "\conrefs", "*.xml")
            strFileName = System.IO.Path.GetFileNameWithoutExtension(eachFile)
            'Open the file to read from. 
            sr = File.OpenText(eachFile)
            'read all data from file to string name sfoutput
            sfoutput = sr.ReadToEnd()
            sr.Close()

            'Modify the chosen fields within sfoutput
            sfoutput = sfoutput.Replace("conceptId", strFileName)
            sfoutput = sfoutput.Replace("referenceId", strFileName)
            sfoutput = sfoutput.Replace("taskId", strFileName)

            'Write all of the changed data back to the file. 
            sw = File.CreateText(eachFile)
            sw.WriteLine(sfoutput)
            sw.Close()
        Next eachFile

        'Change referenceId in the references folder to the file name of the topic 
        For Each eachFile As String In Directory.GetFiles(txtLocationOfConvertFiles.Text & "\references", "*.xml")
            strFileName = System.IO.Path.GetFileNameWithoutExtension(eachFile)
            'Open the file to read from. 
            sr = File.OpenText(eachFile)
            'read all data from file to string name sfoutput
            sfoutput = sr.ReadToEnd()
            sr.Close()

            'Modify the chosen fields within sfoutput
            sfoutput = sfoutput.Replace("conceptId", strFileName)
            sfoutput = sfoutput.Replace("referenceId", strFileName)
            sfoutput = sfoutput.Replace("taskId", strFileName)

            'Write all of the changed data back to the file. 
            sw = File.CreateText(eachFile)
            sw.WriteLine(sfoutput)
            sw.Close()

        Next eachFile

        'Change taskId in the tasks folder to the file name of the topic 
        For Each eachFile As String In Directory.GetFiles(txtLocationOfConvertFiles.Text & "\tasks", "*.xml")
            strFileName = System.IO.Path.GetFileNameWithoutExtension(eachFile)
            'Open the file to read from. 
            sr = File.OpenText(eachFile)
            'read all data from file to string name sfoutput
            sfoutput = sr.ReadToEnd()
            sr.Close()

            'Modify the chosen fields within sfoutput
            sfoutput = sfoutput.Replace("conceptId", strFileName)
            sfoutput = sfoutput.Replace("referenceId", strFileName)
            sfoutput = sfoutput.Replace("taskId", strFileName)

            'Write all of the changed data back to the file. 
            sw = File.CreateText(eachFile)
            sw.WriteLine(sfoutput)
            sw.Close()
        Next eachFile

        'Change conceptId in the topics folder to the file name of the topic 
        For Each eachFile As String In Directory.GetFiles(txtLocationOfConvertFiles.Text & "\topics", "*.xml")

            strFileName = System.IO.Path.GetFileNameWithoutExtension(eachFile)
            'Open the file to read from. 
            sr = File.OpenText(eachFile)
            'read all data from file to string name sfoutput
            sfoutput = sr.ReadToEnd()
            sr.Close()

            'Modify the chosen fields within sfoutput
            sfoutput = sfoutput.Replace("conceptId", strFileName)
            sfoutput = sfoutput.Replace("referenceId", strFileName)
            sfoutput = sfoutput.Replace("taskId", strFileName)

            'Write all of the changed data back to the file. 
            sw = File.CreateText(eachFile)
            sw.WriteLine(sfoutput)
            sw.Close()

        Next eachFile

    End Sub

    ''' <summary>
    ''' Moves every file from the topics subfolder into concepts, then removes the topics folder. A
    ''' file whose name already exists in concepts is first renamed in place to name_dup.xml and
    ''' moved under that name, so the existing file is not replaced. For example, topics\intro.xml
    ''' collides with concepts\intro.xml and ends up as concepts\intro_dup.xml. The _dup name always
    ''' ends in .xml whatever the original extension, because all files (*.*) are taken.
    ''' </summary>
    Sub MoveAllTopicFiles()
        On Error GoTo Err_Handler

        Dim strFileName As String
        Dim strConceptsDir As String = String.Concat(txtLocationOfConvertFiles.Text, "\concepts")
        Dim strTopicsDir As String = String.Concat(txtLocationOfConvertFiles.Text, "\topics")
        For Each foundFile As String In Directory.GetFiles(strTopicsDir, "*.*", SearchOption.TopDirectoryOnly)
            strFileName = System.IO.Path.GetFileName(foundFile)
            Dim strDupFileName = System.IO.Path.GetFileNameWithoutExtension(foundFile) & "_dup" & ".xml"
            If Not System.IO.File.Exists(strConceptsDir & "\" & strFileName) Then
                My.Computer.FileSystem.MoveFile(foundFile, strConceptsDir & "\" & strFileName)
            Else
                ' RenameFile takes only a new name, not a path, so the file stays in topics and
                ' the next line moves it from there under its new name.
                My.Computer.FileSystem.RenameFile(foundFile, strDupFileName)
                My.Computer.FileSystem.MoveFile(strTopicsDir & "\" & strDupFileName, strConceptsDir & "\" & strDupFileName)
            End If

        Next

        ' ThrowIfDirectoryNonEmpty deletes the folder only when it is empty; anything left in it
        ' raises an error into the handler instead.
        My.Computer.FileSystem.DeleteDirectory(strTopicsDir, FileIO.DeleteDirectoryOption.ThrowIfDirectoryNonEmpty)
        Exit Sub

Err_Handler:
        Select Case Err.Number
            Case 57
                Invoke(New Action(Of String)(Sub(message) MsgBox(message, MsgBoxStyle.Exclamation, "SelvoTix DITA Tools - Duplicate files found")), "Duplicate files were identified when moving topic files to the concepts folder." & vbCrLf & vbCrLf & "You will need to verify that you want the files in:      " & txtLocationOfConvertFiles.Text & "\topics" & vbCrLf & "to be moved to: " & vbCrLf & "     " & txtLocationOfConvertFiles.Text & "\concepts" & vbCrLf & "and then move them manually.")
            Case 0
                Resume Next
            Case Else
                Invoke(New Action(Of String)(Sub(message) MsgBox(message)), Err.Number & ": " & Err.Description)
        End Select
    End Sub

    ''' <summary>
    ''' Rewrites every .ditamap in the maps subfolder so that topic references carry a DITA type
    ''' attribute and point at .xml files. Example trace: href="../tasks/install.dita#steps" first
    ''' becomes type="task" href="install.dita#steps", then type="task" href="install.xml#steps".
    ''' References into topics are typed as concept, matching MoveAllTopicFiles, which moves topic
    ''' files into the concepts folder.
    ''' </summary>
    Sub ProcessDitamaps()
        On Error GoTo Err_Handler

        Dim strMapsDir As String = String.Concat(txtLocationOfConvertFiles.Text, "\maps")
        Dim arr() As String
        arr = Directory.GetFiles(strMapsDir, "*.ditamap")

        For Each eachFile As String In arr


            Dim sr As StreamReader
            Dim sw As StreamWriter
            'Open the file to read from. 
            sr = File.OpenText(eachFile)
            'read all data from file to string named sfoutput
            Dim sfoutput As String = sr.ReadToEnd()
            sr.Close()

            'Modify the chosen fields within sfoutput
            sfoutput = sfoutput.Replace("href=""../topics/", "type=""concept"" href=""")
            sfoutput = sfoutput.Replace("href=""../concepts/", "type=""concept"" href=""")
            sfoutput = sfoutput.Replace("href=""../tasks/", "type=""task"" href=""")
            sfoutput = sfoutput.Replace("href=""../references/", "type=""reference"" href=""")
            ' The two extension rules cover a name that ends the attribute (.dita") and one
            ' followed by a fragment (.dita#). Any other ".dita" in the text is left alone.
            sfoutput = sfoutput.Replace(".dita""", ".xml""")
            sfoutput = sfoutput.Replace(".dita#", ".xml#")


            'Write all of the changed data back to the file. 
            sw = File.CreateText(eachFile)
            sw.WriteLine(sfoutput)
            sw.Close()
        Next eachFile
        Exit Sub

' For the listed error codes, execution resumes at the statement after the failing one. Any other
' error shows its number and text through Invoke on the UI thread and ends the method.
Err_Handler:
        Select Case Err.Number
            Case 0, 20, 76 : Resume Next
        End Select

        Invoke(New Action(Of String)(Sub(message) MsgBox(message)), Err.Number & ": " & Err.Description)

    End Sub

    ''' <summary>
    ''' Strips the .xml extension from each file in the concepts, conrefs, references and tasks
    ''' subfolders by moving it to the same path with no extension; the topics folder is not
    ''' included. Errors are skipped through On Error Resume Next, so a file that cannot be moved
    ''' keeps its name and the loop carries on.
    ''' </summary>
    Sub RemoveXmlExtensions()
        On Error Resume Next

        Dim strConceptsDir As String = String.Concat(txtLocationOfConvertFiles.Text, "\concepts")
        Dim strConrefsDir As String = String.Concat(txtLocationOfConvertFiles.Text, "\conrefs")
        Dim strReferencesDir As String = String.Concat(txtLocationOfConvertFiles.Text, "\references")
        Dim strTasksDir As String = String.Concat(txtLocationOfConvertFiles.Text, "\tasks")

        Dim arr() As String
        Dim content As String
        Dim strPath As String

        arr = Directory.GetFiles(strConceptsDir, "*.xml")
        For Each inFile As String In arr
            content = File.ReadAllText(inFile)
            Dim filename = System.IO.Path.GetFileName(inFile)
            strPath = String.Concat(strConceptsDir, "\", filename)
            ' ChangeExtension with Nothing removes both the extension and its dot:
            ' concepts\install_guide.xml becomes concepts\install_guide.
            Dim pathWithoutExtension As String = System.IO.Path.ChangeExtension(strPath, Nothing)
            ' File.Move fails when the target name already exists, for example when a file named
            ' install_guide with no extension is already in the folder.
            File.Move(inFile, pathWithoutExtension)
        Next inFile

        arr = Directory.GetFiles(strConrefsDir, "*.xml")
        For Each inFile As String In arr
            content = File.ReadAllText(inFile)
            Dim filename = System.IO.Path.GetFileName(inFile)
            strPath = String.Concat(strConrefsDir, "\", filename)
            Dim pathWithoutExtension As String = System.IO.Path.ChangeExtension(strPath, Nothing)
            File.Move(inFile, pathWithoutExtension)
        Next inFile

        arr = Directory.GetFiles(strReferencesDir, "*.xml")
        For Each inFile As String In arr
            content = File.ReadAllText(inFile)
            Dim filename = System.IO.Path.GetFileName(inFile)
            strPath = String.Concat(strReferencesDir, "\", filename)
            Dim pathWithoutExtension As String = System.IO.Path.ChangeExtension(strPath, Nothing)
            File.Move(inFile, pathWithoutExtension)
        Next inFile

        arr = Directory.GetFiles(strTasksDir, "*.xml")
        For Each inFile As String In arr
            content = File.ReadAllText(inFile)
            Dim filename = System.IO.Path.GetFileName(inFile)
            strPath = String.Concat(strTasksDir, "\", filename)
            Dim pathWithoutExtension As String = System.IO.Path.ChangeExtension(strPath, Nothing)
            File.Move(inFile, pathWithoutExtension)
        Next inFile


        Select Case Err.Number
            Case 57 : On Error Resume Next
        End Select

    End Sub

#End Region


#Region "BACKGROUNDWORKER"

    ''' <summary>
    ''' Runs when the worker finishes. Because the worker is started from the form's UI thread,
    ''' BackgroundWorker raises this event there, so controls can be updated directly. The waiting
    ''' UI is restored first. Then an exception, a cancellation, the missing-location case or
    ''' success is reported, checked in that order.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Put back whatever the outcome, so that the user can start again.
        btnBeginConversion.Enabled = True
        picWaitLoader.Visible = False
        lblPleaseWait.Visible = False
        If (e.Error IsNot Nothing) Then
            MessageBox.Show(e.Error.Message)
        ElseIf e.Cancelled Then
            MessageBox.Show("Task cancelled!")
        Else
            ' Finally, handle the case where the operation succeeded.
            'do something with results of successfully completed long-running operation

            ' DoWork sets this flag when no location was given; it is read once the worker is done.
            If BadLocationOfConvertFiles = True Then
                ' Clearing the flag before showing the prompt means the next run starts with it
                ' reset.
                BadLocationOfConvertFiles = False
                MsgBox("You must select the location of the files to convert.", MsgBoxStyle.Exclamation)
                With txtLocationOfConvertFiles
                    ' This text must stay identical to the string tested in
                    ' BackgroundWorker1_DoWork. That test is what makes the worker treat the
                    ' prompt as "no location selected".
                    .Text = "Select the location of the files to convert.  -->"
                    .TextAlign = HorizontalAlignment.Right
                    .ForeColor = Color.Red
                End With
                ' Move focus to the browse button so the next step is obvious.
                btnSelectConvertFileLocation.Focus()
            Else
                ' Success is reported only when there was no exception, no cancellation and no
                ' missing-location flag.
                dlgConversionComplete.ShowDialog()
            End If

        End If

    End Sub


#End Region


#Region " PUBLISHING ASSISTANT "
    ''' <summary>
    ''' Process.Start with a web address opens it in the system's registered browser.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim sHelpFile As String = "https://wiki.example/wiki/display/IDT/Copying+files+to+the+Vasont+server"
        Process.Start(sHelpFile)
    End Sub
    Private Sub LinkLabelLoad_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelLoad.LinkClicked
        Dim sHelpFile As String = "https://wiki.example/wiki/display/IDT/Loading+files+into+Vasont"
        Process.Start(sHelpFile)
    End Sub
#End Region

    Private Sub picHome_DitavalCreator_Click(sender As Object, e As EventArgs)
        pnlDitavalCreator.Visible = False
        pnlHome.Visible = True
    End Sub


    ''' <summary>
    ''' Loads the help address into frmHelp's embedded browser only when it parses as an absolute
    ''' URI. Otherwise the help form still opens, showing whatever page it had before.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Dim sDitavalWizardURL As String = Help_Ditaval

        If (Uri.IsWellFormedUriString(sDitavalWizardURL, UriKind.Absolute)) Then
            Dim uriDitavalWizardURL As Uri = New Uri(sDitavalWizardURL)
            frmHelp.WebBrowser1.Url = uriDitavalWizardURL
        End If
        ' Places the help window just right of this form, with a 1-pixel gap and aligned tops. A
        ' form at X=100 with Width=800 puts the help window at X=901.
        frmHelp.Location = New Point(Location.X + Width + 1, Location.Y)
        frmHelp.Show()

    End Sub



    Private Sub LinkLabel5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Process.Start(WIKI_Ditavals)
    End Sub


    Private Sub btnRunDitavalWizard_Click(sender As Object, e As EventArgs) Handles btnRunDitavalWizard.Click
        frmDitavalCreator.Show()
    End Sub


    Private Sub btnHelp_Click(sender As Object, e As EventArgs)
        Process.Start(Help_Main)
    End Sub


    ''' <summary>
    ''' Opens the settings form modally, centred over this form; On Error Resume Next skips any
    ''' failure in showing it.
    ''' </summary>
    Private Sub btnSettings_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        With frmSettings

            .StartPosition = FormStartPosition.CenterParent

            .ShowDialog()
        End With

    End Sub

    ''' <summary>
    ''' Shows the update panel and its sidebar below the header, runs the version check, and swaps
    ''' the info heading, text and icon. Both layout figures start from the combined height of the
    ''' header, button bar and info panel. With heights 60, 40 and 80, the panel starts at Y=180. On
    ''' a 700-pixel form with a 22-pixel status strip, the sidebar gets 700-180-22 = 498 pixels.
    ''' </summary>
    Private Sub StripStatusCheckUpdate_Click(sender As Object, e As EventArgs) Handles StripStatusVersion.Click

        'tools update panel should appear in the container panel at the top of the home panel.

        Dim heightOfContentContainer As Integer = picHeader.Height + picButtonbar.Height + pnlInfo.Height
        Dim heightOfSidebarContainer = Me.Height - picHeader.Height - picButtonbar.Height - pnlInfo.Height - StatusStrip1.Height
        Dim currentPosition = picHeader.Height + picButtonbar.Height + pnlInfo.Height

        ' The wait cursor covers the download in CheckForNewVersionOfDITATools, which blocks this
        ' thread; it is set back at the end.
        Me.Cursor = Cursors.WaitCursor

        btnGoDITAOT.Visible = False
        btnGoDitaval.Visible = False
        btnGoContentPrep.Visible = False
        btnOpenDlownloadLocation.Visible = False

        'Will not announce that there is an error. Will just run a second time potentially and no related error will appear
        On Error Resume Next

        ' From here on any error is skipped, so the panel is still laid out and shown even if the
        ' check fails.
        lblLatestVersion.Text = "A new version of SelvoTix DITA Tools is available: "
        lblDownloading.Visible = False

        ' Passes the running version, the installer address, the address of the version list and
        ' the local file the list is saved to.
        CheckForNewVersionOfDITATools(Application.ProductVersion, "http://downloads.example/Help/SelvoTix_Tools/RalleVan/release/setup.exe", "http://downloads.example/Help/SelvoTix_Tools/RalleVan/release/versioninfo.txt", "C:\temp\versioninfo.txt")

        'panel containing message and button for Confluence DITA Tools update
        With pnlDITAToolsUpdate
            .Location = New Point(1, currentPosition)
            .Height = 367
            .Visible = True
            .BringToFront()
        End With

        'Sidebar for DITA Tools update
        pnlSidebarDITAOT.Visible = False
        pnlSidebarConvert.Visible = False
        pnlSidebarDITAToolsUpdate.Visible = False
        pnlSidebarHome.Visible = False
        ' All sidebars were hidden just above, so only this one shows beside the content area.
        With pnlSidebarDITAToolsUpdate
            ' The sidebar is right-aligned using the convert sidebar's width: a 900-pixel form
            ' with a 250-pixel sidebar puts it at X=649.
            .Location = New Point(Me.Width - pnlSidebarConvert.Width - 1, heightOfContentContainer)
            .Height = heightOfSidebarContainer
            .Visible = True
            .BringToFront()
        End With

        With picGreenIcon
            ' lblAppTitle_Click puts index 0 back when returning to the home view.
            .Image = ImageList1.Images.Item(4)
        End With
        With lblInfoHeading
            .Text = "DITA Tools Update"
        End With
        With lblInfoDesc
            .Text = "Make sure you are always running the latest!"
        End With

        Me.Cursor = Cursors.Default

    End Sub


    Sub CheckForNewVersionOfDITATools(ByRef currentVersion As String, ByRef newVersionDownloadLink As String, ByRef versionInfoLink As String, ByRef versionInfoDownloadLocation As String)

        On Error GoTo Err_Handler

        'download the text file from the server showing info about the newest version
        My.Computer.Network.DownloadFile(versionInfoLink, versionInfoDownloadLocation, Nothing, Nothing, True, 5000, True)

        'use the file-path variable to open that file and read each line
        Using Reader As System.IO.StreamReader = New System.IO.StreamReader(versionInfoDownloadLocation)
            Dim strLineInfo As String

            ' At end of file ReadLine returns Nothing. VB compares Nothing as an empty string, so
            ' that last pass matches neither branch and the labels keep the state from the last
            ' real line. The same test skips blank lines.
            Do
                strLineInfo = Reader.ReadLine()
                ' newVersionStatic takes the label text before this line is applied, so after the
                ' loop it holds the value from before the final pass.
                newVersionStatic = lblNewVersion.Text


                'read each line until you find something that doesn't match what you see in the help > about
                If strLineInfo <> currentVersion And strLineInfo <> "" Then
                    'When you find a line that doesn't match the version seen at Help > About, do the following:
                    lblNewVersion.Text = strLineInfo
                    lblVersionAvailable.Text = "You have version " & Application.ProductVersion & "."
                    lblWouldYouLikeToUpdate.Visible = True
                    lblWouldYouLikeToUpdateDesc.Visible = True
                    btnUpdate.Visible = True

                ElseIf strLineInfo = currentVersion Then
                    lblVersionAvailable.Text = "You currently have the latest version!"
                    lblWouldYouLikeToUpdate.Visible = False
                    lblWouldYouLikeToUpdateDesc.Visible = False
                    lblLatestVersion.Text = "The latest version of SelvoTix DITA Tools is: " & strLineInfo
                    lblNewVersion.Text = ""
                    btnUpdate.Visible = False
                End If

            Loop Until strLineInfo Is Nothing

        End Using

        My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)

Err_Handler:
        ' For the first list of codes, execution resumes at the next statement. For the second,
        ' the downloaded file is deleted before resuming. Any other code shows a message and ends
        ' the method.
        Select Case Err.Number
            Case 53, 0, 20 : Resume Next
            Case 57 : My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation) : Resume Next
            Case 5
                MsgBox("Timeout connecting to server. Please try again later." & vbCrLf & vbCrLf & "If this error persists, please contact Jordan Reyes.")
            Case Else
                MsgBox(Err.Number & ": " & Err.Description & vbCrLf & vbCrLf & "If this error persists, please contact Jordan Reyes and provide the error number and description.")
        End Select

    End Sub


#Region " LABELS OPEN SETTINGS DIALOG "
    ''' <summary>
    ''' Same modal settings dialog as btnSettings_Click, opened from the label.
    ''' </summary>
    Private Sub lblSettings_Click(sender As Object, e As EventArgs) Handles lblSettings.Click
        On Error Resume Next
        With frmSettings
            .StartPosition = FormStartPosition.CenterParent
            .ShowDialog()
        End With

    End Sub

    'for lblSettings
    Private Sub lblSettings_MouseHover(sender As System.Object, e As System.EventArgs) Handles lblSettings.MouseHover
        ' A new Font is built because a Font's style cannot be changed in place. The old one is
        ' disposed after the swap to release its handle.
        Dim fntCurrent As New Font(lblSettings.Font.Name, lblSettings.Font.Size, FontStyle.Underline)
        Dim fntOld As Font = lblSettings.Font
        lblSettings.Font = fntCurrent
        fntOld.Dispose()
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub lblSettings_MouseLeave(sender As System.Object, e As System.EventArgs) Handles lblSettings.MouseLeave
        Dim fntCurrent As New Font(lblSettings.Font.Name, lblSettings.Font.Size, FontStyle.Regular)
        Dim fntOld As Font = lblSettings.Font
        lblSettings.Font = fntCurrent
        fntOld.Dispose()
        Me.Cursor = Cursors.Default
    End Sub


#End Region


#Region " BUTTONBAR "

    Private Sub btnClose_MouseLeave(sender As Object, e As EventArgs) Handles btnClose.MouseLeave
        btnClose.BackgroundImage = My.Resources.btn_Close
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub btnMinimize_MouseLeave(sender As Object, e As EventArgs) Handles btnMinimize.MouseLeave
        btnMinimize.BackgroundImage = My.Resources.btn_Minimize
    End Sub


    Private Sub lblHelp_Click(sender As Object, e As EventArgs) Handles lblHelp.Click
        Process.Start(Help_Main)
    End Sub
    Private Sub lblHelp_MouseHover(sender As Object, e As EventArgs) Handles lblHelp.MouseHover
        ' The size comes from lblSettings rather than lblHelp, so the two labels keep the same
        ' size while hovered.
        Dim fntCurrent As New Font(lblHelp.Font.Name, lblSettings.Font.Size, FontStyle.Underline)
        Dim fntOld As Font = lblHelp.Font
        lblHelp.Font = fntCurrent
        fntOld.Dispose()
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub lblHelp_MouseLeave(sender As Object, e As EventArgs) Handles lblHelp.MouseLeave
        Dim fntCurrent As New Font(lblHelp.Font.Name, lblSettings.Font.Size, FontStyle.Regular)
        Dim fntOld As Font = lblHelp.Font
        lblHelp.Font = fntCurrent
        fntOld.Dispose()
        Me.Cursor = Cursors.Default
    End Sub

    'used to move the program around on screen
    Private Sub picButtonbar_Click(sender As Object, e As EventArgs) Handles picButtonbar.Click

    End Sub

    ''' <summary>
    ''' Records where the left button went down inside the bar; IsFormBeingDragged tells
    ''' picButtonbar_MouseMove to move the form.
    ''' </summary>
    Private Sub picButtonbar_MouseDown(sender As Object, e As MouseEventArgs) Handles picButtonbar.MouseDown

        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True

            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If
    End Sub

    Private Sub picButtonbar_MouseMove(sender As Object, e As MouseEventArgs) Handles picButtonbar.MouseMove

        If IsFormBeingDragged Then
            Dim MousePos As Point = New Point
            ' e.X is relative to the bar, which moves with the form, so the pointer's offset from
            ' the press point is the distance to move. Pressed at (50,10) and now at (70,15), the
            ' form moves 20 right and 5 down.
            MousePos.X = Location.X + (e.X - MouseDwnX)
            MousePos.Y = Location.Y + (e.Y - MouseDwnY)
            Me.Location = MousePos
        End If

    End Sub

    Private Sub picButtonbar_MouseUp(sender As Object, e As MouseEventArgs) Handles picButtonbar.MouseUp
        If e.Button = MouseButtons.Left Then
            ' Clearing the flag ends the drag, so later moves over the bar leave the form where it
            ' is.
            IsFormBeingDragged = False
            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If
    End Sub

#End Region





#Region "HOME (ALL OPTIONS)BUTTON ANIMATION"

#Region " HOME ANIMATION "


#Region " BUTTON COLOR "


    ''' <summary>
    ''' The go button reuses the existing handler, so both controls start the same action.
    ''' </summary>
    Private Sub btnGoDitaval_Click(sender As Object, e As EventArgs) Handles btnGoDitaval.Click
        btnCreateDitaval_Click(sender, e)
    End Sub
    Private Sub btnGoDitaval_MouseEnter(sender As Object, e As EventArgs) Handles btnGoDitaval.MouseEnter
        ' The hover image and hand cursor set here are put back by the matching MouseLeave
        ' handler.
        btnGoDitaval.BackgroundImage = My.Resources.GoButtonBG_Hover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub btnGoDitaval_MouseLeave(sender As Object, e As EventArgs) Handles btnGoDitaval.MouseLeave
        btnGoDitaval.BackgroundImage = My.Resources.GoButtonBG
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnGoDITAOT_Click(sender As Object, e As EventArgs) Handles btnGoDITAOT.Click
        ' Fixed local and download paths for the installer check; the version list goes to the
        ' same temp folder used by the tools update check.
        Dim LocalVersion As String = "C:\DITA-OT\DITA-OT-TALLENEX\tallenex_version.txt"
        Dim newVersionDownloadLink As String = "http://downloads.example/Help/SelvoTix_Tools/DITAOTInstaller/release/DITA_OT_Setup.msi"
        Dim versionInfoLink As String = "http://downloads.example/Help/SelvoTix_Tools/DITAOTInstaller/release/versioninfo.txt"
        Dim versionInfoDownloadLocation As String = "C:\temp\DITA-OT_versioninfo.txt"

        CheckForNewVersionOfDITAOTInstaller(LocalVersion, newVersionDownloadLink, versionInfoLink, versionInfoDownloadLocation)
    End Sub

    Private Sub btnGoDITAOT_MouseEnter(sender As Object, e As EventArgs) Handles btnGoDITAOT.MouseEnter
        btnGoDITAOT.BackgroundImage = My.Resources.GoButtonBG_Hover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub btnGoDITAOT_MouseLeave(sender As Object, e As EventArgs) Handles btnGoDITAOT.MouseLeave
        btnGoDITAOT.BackgroundImage = My.Resources.GoButtonBG
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Starts the content conversion on BackgroundWorker1 after checking the chosen folder. The
    ''' begin button is disabled first. It is enabled again either here, on a folder error, or in
    ''' BackgroundWorker1_RunWorkerCompleted when the worker ends.
    ''' </summary>
    Private Sub btnGoContentPrep_Click(sender As Object, e As EventArgs) Handles btnGoContentPrep.Click
        'was btnContentConvert_Click()
        'starts the backgroundworker which converts the files.


        btnBeginConversion.Enabled = False
        CancelStatus = False

        'update the user's setting with the location of the content
        If (cbSaveAsDefaultLocation.Checked = True) Then
            My.Settings.ContentLoadLocation = txtLocationOfConvertFiles.Text
        End If

        'check for needed folders and files before launching the backgroundworker
        CheckFoldersAndFiles()

        If ErrorsInCheckingFolders = True Then
            MsgBox("The expected files or folders were not found in: " & txtLocationOfConvertFiles.Text & vbCrLf & vbCrLf & "Please verify all necessary folders are in place. Please verify the files in your selected location and try again.", MsgBoxStyle.OkOnly, "SelvoTix DITA Tools - Folder not found")
            btnBeginConversion.Enabled = True
            Exit Sub

        ElseIf CancelStatus = False Then
            ' The loader and label stay visible until BackgroundWorker1_RunWorkerCompleted hides
            ' them.
            picWaitLoader.Visible = True
            lblPleaseWait.Visible = True

            ' Start the asynchronous operation.
            BackgroundWorker1.RunWorkerAsync()

        Else
            Exit Sub

            On Error GoTo Err_Handler
Err_Handler:
            Select Case Err.Number
                Case 0, 76 : Resume Next
            End Select

            MsgBox(Err.Number & ": " & Err.Description & vbCrLf & vbCrLf & "If you continue to receive this error, contact Jordan.")

        End If

    End Sub
    Private Sub btnGoContentPrep_MouseEnter(sender As Object, e As EventArgs) Handles btnGoContentPrep.MouseEnter
        btnGoContentPrep.BackgroundImage = My.Resources.GoButtonBG_Hover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub btnGoContentPrep_MouseLeave(sender As Object, e As EventArgs) Handles btnGoContentPrep.MouseLeave
        btnGoContentPrep.BackgroundImage = My.Resources.GoButtonBG
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnBeginConversion_MouseEnter(sender As Object, e As EventArgs) Handles btnBeginConversion.MouseEnter
        btnBeginConversion.BackgroundImage = My.Resources.GoButtonBG_Hover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub btnBeginConversion_MouseLeave(sender As Object, e As EventArgs) Handles btnBeginConversion.MouseLeave
        btnBeginConversion.BackgroundImage = My.Resources.GoButtonBG
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnCheckforDITAOTUpdate_MouseEnter(sender As Object, e As EventArgs) Handles btnCheckforDITAOTUpdate.MouseEnter
        btnCheckforDITAOTUpdate.BackgroundImage = My.Resources.GoButtonBG_Hover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub btnCheckforDITAOTUpdate_MouseLeave(sender As Object, e As EventArgs) Handles btnCheckforDITAOTUpdate.MouseLeave
        btnCheckforDITAOTUpdate.BackgroundImage = My.Resources.GoButtonBG
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub LinkLearnMoreDITAOT_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Process.Start(Help_LearnMoreDITAOT)
    End Sub

    Private Sub btnDownloadDITAOT_MouseEnter(sender As Object, e As EventArgs) Handles btnDownloadDITAOT.MouseEnter
        ' Only the background changes here; the cursor is left as it is.
        btnDownloadDITAOT.BackgroundImage = My.Resources.GoButtonBG_Hover
    End Sub

    Private Sub btnDownloadDITAOT_MouseLeave(sender As Object, e As EventArgs) Handles btnDownloadDITAOT.MouseLeave
        btnDownloadDITAOT.BackgroundImage = My.Resources.GoButtonBG
    End Sub

#End Region


#Region " MAKE IMAGES CLICKABLE "


    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        ' Clicking the picture runs the same handler as the matching button.
        btnDITAOTInstaller_Click(sender, e)
    End Sub

    Private Sub PictureBox5_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox5.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox5_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox5.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        btnContentConvert_Click(sender, e)
    End Sub

    Private Sub PictureBox6_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox6.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox6_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox6.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click

        btnDITAVALCreator_Click(sender, e)
    End Sub

    Private Sub PictureBox7_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox7.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox7_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox7.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns to the home view. It hides every feature panel and sidebar except the home sidebar,
    ''' and restores the welcome heading, text, positions and icon. It also hides the go buttons and
    ''' selection indicator, so no feature looks selected.
    ''' </summary>
    Private Sub lblAppTitle_Click(sender As Object, e As EventArgs) Handles lblAppTitle.Click
        pnlHome.Visible = True

        'hide all child panels
        pnlDITAOTInstaller.Visible = False
        pnlDitavalCreator.Visible = False
        pnlPubAssist.Visible = False
        pnlSidebarDITAToolsUpdate.Visible = False


        With pnlSidebarHome
            .Visible = True
            .BringToFront()
        End With

        pnlVasontPrep.Visible = False


        pnlDITAToolsUpdate.Visible = False
        With lblInfoHeading
            .ForeColor = Color.FromArgb(49, 109, 30)
            .Location = New Point(79, 19)
            .Text = "Welcome to SelvoTix DITA Tools"
        End With
        With lblInfoDesc
            .Location = New Point(79, 41)
            .Text = "SelvoTix DITA Tools is designed to make working with certain aspects of your DITA content easier!"
        End With
        picGreenIcon.Image = ImageList1.Images.Item(0)


        btnGoDITAOT.Visible = False
        btnGoDitaval.Visible = False
        btnGoContentPrep.Visible = False

        picSelectionIndicator.Visible = False


    End Sub
    Private Sub lblAppTitle_MouseEnter(sender As Object, e As EventArgs) Handles lblAppTitle.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub lblAppTitle_MouseLeave(sender As Object, e As EventArgs) Handles lblAppTitle.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub


#End Region

#End Region

#End Region

End Class

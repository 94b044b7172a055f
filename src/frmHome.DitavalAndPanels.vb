' Handles this form's panels for release notes, downloading a new version, building a ditaval
' filter file, content preparation help and saved profiles. Most panels are shown by a busy loop
' that moves them one pixel per pass along X until they reach an exact target column. They are
' then moved back the same way and hidden, so each start position must lie on the correct side of
' its target. The ditaval path flows from txtDitavalName through ChooseFolder, the extension check
' and btnExtensionMissingOK before btnCreateDitaval writes one prop line per row of lvFilters.
' Profiles live in lstProfiles and are rewritten in full to profiles.txt in the user's application
' data folder whenever a profile is deleted or updated.
Imports System.ComponentModel
Imports System.IO
Partial Public Class frmHome


#Region "Version Information"

    ''' <summary>
    ''' Loads the release notes into the embedded browser and slides pnlReleaseNotes left to X 13,
    ''' with its top just below the header, button bar and info strip. Label11_Click slides it back
    ''' to 500 and hides it.
    ''' </summary>
    Private Sub LinkLabel7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Dim strReleaseNotesURL As String

        strReleaseNotesURL = "http://docs.example/Help/Tools/DITATools/release/ReleaseNotes.html"
        Me.WebBrowser2.Navigate(New Uri(strReleaseNotesURL))
        pnlReleaseNotes.Visible = True
        ' The release notes panel comes over the content, and the sidebar stays above it while it
        ' slides in.
        pnlReleaseNotes.BringToFront()
        pnlSidebarDITAToolsUpdate.BringToFront()
        ' The loop ends only on exact equality, so the panel must start to the right of 13.
        ' Starting at 500, it takes 487 one-pixel moves.
        Do While pnlReleaseNotes.Location.X <> 13
            pnlReleaseNotes.Location = New Point(pnlReleaseNotes.Location.X - 1, picHeader.Height + picButtonbar.Height + pnlInfo.Height)
        Loop

    End Sub

#End Region

#Region "Update"

    ''' <summary>
    ''' Asks for a folder and downloads the new version into it, named from the version text in
    ''' lblNewVersion. Errors jump to the Err label, which maps error numbers to messages.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Dim dlg As New FolderBrowserDialog
        Dim FileName As String = ""

        On Error GoTo Err:
        Me.Cursor = Cursors.WaitCursor
        ' Copied before the dialog opens, so the file name below uses the version shown when the
        ' button was pressed.
        newVersionStatic = lblNewVersion.Text
        With lblDownloading
            .Visible = True
        End With
        ' Allow the user to choose a folder
        With dlg
            .Description = "Select a folder where you want to save the new version of SelvoTix DITA Tools."
            ' Starts the folder browser at the user's documents folder.
            .RootFolder = Environment.SpecialFolder.Personal
            .ShowDialog()
        End With
        ' Download the file to the selected location
        If dlg.SelectedPath <> "" Then
            ' The leading backslash joins the name to the chosen folder. For example, C:\Tools
            ' with version 2.1 gives C:\Tools\RalleVan_2.1.exe.
            FileName = "\RalleVan_" & newVersionStatic.Replace("\", "_").Replace("/", "_") & ".exe"
            ' The Replace calls above turn slashes in the version text into underscores, so a
            ' version such as 2.1/beta stays one file name instead of adding a folder level. After
            ' the download returns, the update button is swapped for one that opens
            ' DownloadLocation, the chosen folder.
            My.Computer.Network.DownloadFile(UpdateLocation, dlg.SelectedPath & FileName)
            btnUpdate.Visible = False
            btnOpenDlownloadLocation.Visible = True
            DownloadLocation = dlg.SelectedPath
            lblDownloading.Text = "Download complete!"
        Else
            ' An empty SelectedPath means the dialog was cancelled, so the downloading label is
            ' hidden and nothing is fetched.
            lblDownloading.Visible = False
        End If

        ' Reset the cursor
        Me.Cursor = Cursors.Default

' Reached after an error and also by falling through from the normal path, where Err.Number is 0.
Err:
        Select Case Err.Number
            Case 0 'No error
                Resume Next
            Case 57 'File already exists
                lblDownloading.Visible = False
                ' The message joins the folder and file name exactly as the download did, so it
                ' shows the full target path that collided.
                MsgBox("A file with the exact filename already exists in the selected location: " & vbNewLine _
            & dlg.SelectedPath & FileName & vbNewLine & vbNewLine & _
            "Please remove the existing file or save to another location.")
            Case 20 '<<File or folder not found>>: User pressed cancel button
                Exit Sub
            Case Else
                MsgBox(Err.Number & ": " & Err.Description)
        End Select
        ' Restores the normal cursor on the error cases that do not exit early.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The hover handlers swap the button image between the hover and normal resources and switch
    ''' to a hand cursor. Each image button in this file uses the same pattern.
    ''' </summary>
    Private Sub btnUpdate_MouseEnter(sender As Object, e As EventArgs) Handles btnUpdate.MouseEnter
        btnUpdate.BackgroundImage = My.Resources.GoButtonBG_Hover
        Cursor = Cursors.Hand
    End Sub

    Private Sub btnUpdate_MouseLeave(sender As Object, e As EventArgs) Handles btnUpdate.MouseLeave
        btnUpdate.BackgroundImage = My.Resources.GoButtonBG
        Cursor = Cursors.Default
    End Sub

    Private Sub btnOpenDlownloadLocation_Click(sender As Object, e As EventArgs) Handles btnOpenDlownloadLocation.Click
        ' Opens the folder saved by btnUpdate_Click through the shell, which shows it in Explorer.
        Process.Start(DownloadLocation)
    End Sub

    Private Sub btnOpenDlownloadLocation_MouseEnter(sender As Object, e As EventArgs) Handles btnOpenDlownloadLocation.MouseEnter
        btnOpenDlownloadLocation.BackgroundImage = My.Resources.GoButtonBG_Hover
        Cursor = Cursors.Hand
    End Sub

    Private Sub btnOpenDlownloadLocation_MouseLeave(sender As Object, e As EventArgs) Handles btnOpenDlownloadLocation.MouseLeave
        btnOpenDlownloadLocation.BackgroundImage = My.Resources.GoButtonBG
        Cursor = Cursors.Default
    End Sub

#End Region

#Region "Ditaval Creator"


    ''' <summary>
    ''' Opens the Help_IdentifyingFiles target with the shell's default handler.
    ''' </summary>
    Private Sub LinkLabel8_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        Process.Start(Help_IdentifyingFiles)
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Process.Start(Help_ContentPrep)
    End Sub

    ''' <summary>
    ''' Passes this form to the add-filter dialog. ShowDialog blocks until the dialog closes, and
    ''' only then is the cursor reset.
    ''' </summary>
    Private Sub btnAddFilter_Click(sender As Object, e As EventArgs) Handles btnAddFilter.Click
        Me.Cursor = Cursors.WaitCursor
        Dim frm As New frmAddDitavalFilter(Me)
        frm.ShowDialog()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnRemoveFilter_Click(sender As Object, e As EventArgs) Handles btnRemoveFilter.Click

        ' Walks from the last index down so that removing an item does not shift the items still
        ' to be checked. With items 0 to 3 and items 1 and 3 selected, 3 goes first and then 1,
        ' leaving 0 and 2.
        For i As Integer = lvFilters.Items.Count - 1 To 0 Step -1
            If lvFilters.Items(i).Selected Then
                lvFilters.Items.RemoveAt(i)
            End If
        Next

    End Sub

    Private Sub btnRemoveAll_Click(sender As Object, e As EventArgs) Handles btnRemoveAll.Click

        ' Removes the first item until none remain; an empty list skips the loop.
        While lvFilters.Items.Count <> 0
            lvFilters.Items.Remove(lvFilters.Items(0))
        End While

    End Sub

    ''' <summary>
    ''' Validates the path in txtDitavalName, then writes a ditaval XML file with a val root and one
    ''' prop element per lvFilters row. A bad extension, or the one bare name checked below, slides
    ''' pnlExtensionMissing in and stops. The OK button on that panel can append the extension
    ''' before the user tries again.
    ''' </summary>
    Private Sub btnCreateDitaval_Click(sender As Object, e As EventArgs) Handles btnCreateDitaval.Click
        'make sure user adds extension if missing
        On Error GoTo Err:
        ' GetExtension returns the text from the last dot. C:\Ditavals\guide gives an empty string
        ' and C:\Ditavals\guide.xml gives .xml, and both are rejected below.
        Dim extension As String = System.IO.Path.GetExtension(txtDitavalName.Text)
        Dim WriteText As System.IO.StreamWriter
        Dim strFilterInfo As String

        ' On rejection, the checkbox offering to append the extension is shown, and the panel
        ' slides from its resting place to X 13 at a fixed top of 99.
        If extension <> ".ditaval" Then
            cbAddExtensionAutomatically.Visible = True
            txtWhoaDescription.Text = "The ditaval file you are trying to create must contain a valid extension (.ditaval)" & vbNewLine _
                & "Example path and filename:  C:\Ditavals\RE3Guide.ditaval" & vbNewLine & vbNewLine _
                & "Double-check the complete path and filename."
            pnlExtensionMissing.BringToFront()
            Do Until pnlExtensionMissing.Location.X = 13
                pnlExtensionMissing.Location = New Point(pnlExtensionMissing.Location.X - 1, 99)
            Loop
            Exit Sub
        Else
            ' This one path has a valid extension but no file name inside a folder. Appending the
            ' extension would not help, so that offer is cleared and hidden.
            If txtDitavalName.Text = "C:\Ditavals.ditaval" Then
                cbAddExtensionAutomatically.Checked = False
                cbAddExtensionAutomatically.Visible = False
                txtWhoaDescription.Text = "Make sure you have a valid filename before the extension." & vbNewLine _
                & "Example path and filename:  C:\Ditavals\RE3Guide.ditaval" & vbNewLine & vbNewLine _
                & "Double-check the complete path and filename."
                pnlExtensionMissing.BringToFront()
                Do Until pnlExtensionMissing.Location.X = 13
                    pnlExtensionMissing.Location = New Point(pnlExtensionMissing.Location.X - 1, 99)
                Loop
                Exit Sub
            End If
        End If
        If txtDitavalName.Text = "" Then
            MsgBox("You must enter a path and filename.")
            Exit Sub
        Else
            ' Creating or emptying the file first means the append-mode writer below starts from
            ' nothing, so a second run replaces an earlier file rather than extending it.
            System.IO.File.WriteAllText(txtDitavalName.Text, "")

            'write the ditaval's contents
            WriteText = My.Computer.FileSystem.OpenTextFileWriter(txtDitavalName.Text, True)
            WriteText.WriteLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
            WriteText.WriteLine("<val>")
            For Each lvi As ListViewItem In lvFilters.Items
                ' The action is taken from the item text, the attribute from subitem 1 and the
                ' value from subitem 2. A row of exclude, audience, admin writes <prop
                ' action="exclude" att="audience" val="admin" />.
                strFilterInfo = "    <prop action="""
                strFilterInfo &= lvi.Text & """"
                strFilterInfo &= " att=""" & lvi.SubItems(1).Text & """ val=""" & lvi.SubItems(2).Text & """"
                strFilterInfo &= " />"
                WriteText.WriteLine(strFilterInfo)
            Next
            WriteText.WriteLine("</val>")

            'close
            WriteText.Close()
            MessageBox.Show("Ditaval creation complete!")
            ' Shows the group that lets the user open the new file or reveal it in Explorer.
            gbOpenDitaval.Visible = True
        End If

' Error handler for the steps above. Resume Next continues at the statement after the one that
' failed.
Err:
        Select Case Err.Number
            Case 0 ' No error
                Resume Next
            Case 20 '<<File or folder not found>>: User pressed cancel button
                Exit Sub
            ' Error 76 is a missing folder. GetDirectoryName strips the file name, so
            ' C:\Ditavals\RE3Guide.ditaval creates C:\Ditavals.
            Case 76
                Dim strPath As String = txtDitavalName.Text
                Dim strFolderPath As String = IO.Path.GetDirectoryName(strPath)
                My.Computer.FileSystem.CreateDirectory(strFolderPath)
                Resume Next
            ' Error 5, an invalid argument, ends with a message and writes nothing further.
            Case 5
                MsgBox("You must select a valid location to save the file. If your selection is valid, please verify you have entered a filename.")
            Case 57
                Resume Next
            Case Else
                MsgBox(Err.Number & ": " & Err.Description)
        End Select

    End Sub

    ''' <summary>
    ''' Appends .ditaval when the checkbox is ticked, so C:\Ditavals\guide.xml becomes
    ''' C:\Ditavals\guide.xml.ditaval. It then slides the panel right until it sits 5 pixels past
    ''' the width of pnlDitavalCreator.
    ''' </summary>
    Private Sub btnExtensionMissingOK_Click(sender As Object, e As EventArgs) Handles btnExtensionMissingOK.Click
        'add the extension, if checked
        If cbAddExtensionAutomatically.Checked Then
            txtDitavalName.Text = txtDitavalName.Text & ".ditaval"
        End If
        'hide the pnl
        Do Until pnlExtensionMissing.Location.X = pnlDitavalCreator.Width + 5
            pnlExtensionMissing.Location = New Point(pnlExtensionMissing.Location.X + 1, 99)
        Loop

    End Sub

    Private Sub cbAddExtensionAutomatically_CheckedChanged(sender As Object, e As EventArgs) Handles cbAddExtensionAutomatically.CheckedChanged

    End Sub

    ''' <summary>
    ''' Does nothing when neither radio button is checked.
    ''' </summary>
    Private Sub btnOpenDitaval_Click(sender As Object, e As EventArgs) Handles btnOpenDitaval.Click
        'open the file, if the user has made the selection
        If rbOpenApplication.Checked Then
            Process.Start(txtDitavalName.Text)
        ElseIf rbShowInExplorer.Checked Then
            ' The /select switch opens Explorer with the file highlighted, and the quotes keep a
            ' path with spaces as one argument.
            Shell("explorer /select,""" & txtDitavalName.Text & """", AppWinStyle.NormalFocus)
        End If

    End Sub

    ''' <summary>
    ''' Checking stores the current path in the application settings. Unchecking calls
    ''' Module1.DeleteSetting with the given section and key and leaves My.Settings.DitavalsLocation
    ''' as it was.
    ''' </summary>
    Private Sub cbSaveAsDefaultDVLoc_CheckedChanged(sender As Object, e As EventArgs) Handles cbSaveAsDefaultDVLoc.CheckedChanged
        If cbSaveAsDefaultDVLoc.Checked Then
            My.Settings.DitavalsLocation = txtDitavalName.Text
        Else
            Module1.DeleteSetting("SelvoTix DITA Tools", "Locations", "Ditaval")
        End If
    End Sub

    Private Sub btnDitavalLocation_Click(sender As Object, e As EventArgs) Handles btnDitavalLocation.Click
        ChooseFolder()
    End Sub

    ''' <summary>
    ''' Starts the browser at the current text when there is any. On OK it replaces the text with
    ''' the chosen folder plus a trailing backslash, so a file name can be typed straight after. A
    ''' path such as C:\Ditavals\ has no extension yet, so creating fails until a name is added.
    ''' </summary>
    Sub ChooseFolder()
        Dim DVpath As String = txtDitavalName.Text

        Dim fbd As New FolderBrowserDialog
        fbd.ShowNewFolderButton = True
        If DVpath <> "" Then
            fbd.SelectedPath = DVpath
        End If

        If fbd.ShowDialog() = DialogResult.OK Then
            txtDitavalName.Text = fbd.SelectedPath & "\"
        End If
    End Sub

    Private Sub btnCreateDitaval_MouseEnter(sender As Object, e As EventArgs) Handles btnCreateDitaval.MouseEnter
        btnCreateDitaval.BackgroundImage = My.Resources.GoButtonBG_Hover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub btnCreateDitaval_MouseLeave(sender As Object, e As EventArgs) Handles btnCreateDitaval.MouseLeave
        btnCreateDitaval.BackgroundImage = My.Resources.GoButtonBG
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnOpenDitaval_MouseEnter(sender As Object, e As EventArgs) Handles btnOpenDitaval.MouseEnter
        btnOpenDitaval.BackgroundImage = My.Resources.GoButtonBG_Hover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub btnOpenDitaval_MouseLeave(sender As Object, e As EventArgs) Handles btnOpenDitaval.MouseLeave
        btnOpenDitaval.BackgroundImage = My.Resources.GoButtonBG
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnExtensionMissingOK_MouseEnter(sender As Object, e As EventArgs) Handles btnExtensionMissingOK.MouseEnter
        btnExtensionMissingOK.BackgroundImage = My.Resources.GoButtonBG_Hover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub btnExtensionMissingOK_MouseLeave(sender As Object, e As EventArgs) Handles btnExtensionMissingOK.MouseLeave
        btnExtensionMissingOK.BackgroundImage = My.Resources.GoButtonBG
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Convert"

    ''' <summary>
    ''' Draws a one-pixel black border inside the client area after the normal background. The minus
    ''' one keeps the right and bottom edges visible: a 600 by 400 client area gets a rectangle from
    ''' 0,0 to 599,399.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(e)
        Dim rectBorder As Rectangle = New Rectangle(0, 0, Me.ClientSize.Width - 1, Me.ClientSize.Height - 1)
        e.Graphics.DrawRectangle(Pens.Black, rectBorder)
    End Sub

    ''' <summary>
    ''' Clicking these labels runs the handler of the matching button, passing the label as sender.
    ''' </summary>
    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        btnDITAOTInstaller_Click(sender, e)
    End Sub


    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click
        btnContentConvert_Click(sender, e)
    End Sub


    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
        btnDITAVALCreator_Click(sender, e)
    End Sub

#Region "Content Prep Info"

    ''' <summary>
    ''' Shows the content prep panel and slides it left to X 13. Button2_Click and lblDone_Click
    ''' slide it back to 500 with the same loop and hide it.
    ''' </summary>
    Private Sub btnContentPrepInfo_Click(sender As Object, e As EventArgs)

        'put the content prep pnl on top
        pnlContentPrepInfo.Visible = True
        ' Keeps the sidebar above the panel as the panel moves under it.
        pnlSidebarConvert.BringToFront()


        While pnlContentPrepInfo.Location.X <> 13
            pnlContentPrepInfo.Location = New Point(pnlContentPrepInfo.Location.X - 1, picHeader.Height + picButtonbar.Height + pnlInfo.Height)
        End While

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        While pnlContentPrepInfo.Location.X <> 500
            pnlContentPrepInfo.Location = New Point(pnlContentPrepInfo.Location.X + 1, picHeader.Height + picButtonbar.Height + pnlInfo.Height)
        End While
        pnlContentPrepInfo.Visible = False
    End Sub

    Private Sub LinkLabel9_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Process.Start("https://wiki.example/wiki/pages/viewpage.action?spaceKey=TOOLS&title=Identifying+files+for+Vasont+Content+Preparation")
    End Sub

    Private Sub LinkLabel10_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        Process.Start("https://wiki.example/wiki/display/TOOLS/Copying+files+to+the+Vasont+server")
    End Sub

    Private Sub LinkLabel11_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel11.LinkClicked
        Process.Start("https://wiki.example/wiki/display/TOOLS/Loading+files+into+Vasont")
    End Sub

    ''' <summary>
    ''' Requires a location in txtLocationOfConvertFiles, then creates the six subfolders named in
    ''' the message under it and shows that list.
    ''' </summary>
    Private Sub btnCreateFolders_Click(sender As Object, e As EventArgs)

        Dim strSavedToLoc As String = txtLocationOfConvertFiles.Text
        Dim strFolders As String = "The following folders have been created in " & strSavedToLoc & ":" & vbNewLine _
            & "  - concepts" & vbNewLine _
            & "  - conrefs" & vbNewLine _
            & "  - images" & vbNewLine _
            & "  - maps" & vbNewLine _
            & "  - references" & vbNewLine _
            & "  - tasks"

        'make sure the user already selected a location for the convert files to go
        If strSavedToLoc = "" Then
            MsgBox("You must first select a Content Prep location", MsgBoxStyle.Exclamation, "Invalid Content Prep Folder")
            Exit Sub
        End If

        'create the folders
        My.Computer.FileSystem.CreateDirectory(strSavedToLoc & "\concepts")
        My.Computer.FileSystem.CreateDirectory(strSavedToLoc & "\conrefs")
        My.Computer.FileSystem.CreateDirectory(strSavedToLoc & "\images")
        My.Computer.FileSystem.CreateDirectory(strSavedToLoc & "\maps")
        My.Computer.FileSystem.CreateDirectory(strSavedToLoc & "\references")
        My.Computer.FileSystem.CreateDirectory(strSavedToLoc & "\tasks")

        'show a msgbox stating they have been created
        MsgBox(strFolders)
    End Sub

    ''' <summary>
    ''' Opens the steps page in the separate help form and places it flush against this form's right
    ''' edge, at the same top. A form at 100,50 that is 600 wide puts the help form at 700,50.
    ''' </summary>
    Private Sub LinkLabelStepsForContentPrep_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelStepsForContentPrep.LinkClicked
        Dim strStepsToConvertURL As String

        strStepsToConvertURL = "http://docs.example/Help/Tools/DITATools/release/StepsToConvert.htm"
        frmHelp.WebBrowser1.Navigate(New Uri(strStepsToConvertURL))
        frmHelp.Location = New Point(Me.Location.X + Me.Width, Me.Location.Y)
        frmHelp.Show()
    End Sub

    Private Sub lblDone_Click(sender As Object, e As EventArgs) Handles lblDone.Click
        While pnlContentPrepInfo.Location.X <> 500
            pnlContentPrepInfo.Location = New Point(pnlContentPrepInfo.Location.X + 1, picHeader.Height + picButtonbar.Height + pnlInfo.Height)
        End While
        pnlContentPrepInfo.Visible = False

    End Sub

    Private Sub btnContentCrawler_MouseEnter(sender As Object, e As EventArgs) Handles btnContentCrawler.MouseEnter
        btnContentCrawler.BackgroundImage = My.Resources.GoButtonBG_Hover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub btnContentCrawler_MouseLeave(sender As Object, e As EventArgs) Handles btnContentCrawler.MouseLeave
        btnContentCrawler.BackgroundImage = My.Resources.GoButtonBG
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Release Notes"

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click
        While pnlReleaseNotes.Location.X <> 500
            pnlReleaseNotes.Location = New Point(pnlReleaseNotes.Location.X + 1, picHeader.Height + picButtonbar.Height + pnlInfo.Height)
        End While
        pnlReleaseNotes.Visible = False
    End Sub

    ''' <summary>
    ''' Uses the same help-form placement as the steps link above.
    ''' </summary>
    Private Sub lnkDITAOTReleaseNotes_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDITAOTReleaseNotes.LinkClicked
        Dim strDITAOTReleaseNotesURL As String

        strDITAOTReleaseNotesURL = "http://docs.example/Help/Tools/DITAOTInstaller/release/DITA-OT-ReleaseNotes.htm"
        frmHelp.WebBrowser1.Navigate(New Uri(strDITAOTReleaseNotesURL))
        frmHelp.Location = New Point(Me.Location.X + Me.Width, Me.Location.Y)
        frmHelp.Show()
    End Sub

    Private Sub LinkLabel9_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        Dim strDTReleaseNotesURL As String

        strDTReleaseNotesURL = "http://docs.example/Help/Tools/DITATools/release/ReleaseNotes.html"
        frmHelp.WebBrowser1.Navigate(New Uri(strDTReleaseNotesURL))
        frmHelp.Location = New Point(Me.Location.X + Me.Width, Me.Location.Y)
        frmHelp.Show()
    End Sub

#End Region

#Region "Profiles"

    ''' <summary>
    ''' Clears the add/edit fields, labels the action button Add and slides pnlAddEditProfile in
    ''' from X 570 to X 1, which takes 569 one-pixel moves.
    ''' </summary>
    Private Sub btnAddProfile_Click(sender As Object, e As EventArgs) Handles btnAddProfile1.Click
        btnAddEditProfile.Text = "Add"
        txtProfileName.Text = ""
        txtProfilePubLoc.Text = ""
        txtProfileSource.Text = ""
        txtProfileStagingLoc.Text = ""
        With pnlAddEditProfile
            .Location = New Point(570, picHeader.Height + picButtonbar.Height + pnlInfo.Height)
            .Visible = True
        End With

        'slide the pnl in from the right
        While pnlAddEditProfile.Location.X <> 1
            ' The first placement sets the top from the header, button bar and info heights, but
            ' each step pins the top at 162.
            pnlAddEditProfile.Location = New Point(pnlAddEditProfile.Location.X - 1, 162)
        End While

    End Sub

    ''' <summary>
    ''' Fills txtProfileSource1 from the shared FolderBrowserDialog1. The description and start
    ''' folder set here stay on that component for the next browse.
    ''' </summary>
    Private Sub btnProfileBrowseSource_Click(sender As Object, e As EventArgs)
        With FolderBrowserDialog1
            .Description = "Select the folder containing your source files."
            .SelectedPath = "C:\"
            .ShowNewFolderButton = False
        End With

        If Me.FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtProfileSource1.Text = Me.FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Sets RootFolder rather than SelectedPath, and the root stays on the shared dialog, so a
    ''' later source browse also starts under it.
    ''' </summary>
    Private Sub btnProfileBrowsePubLoc_Click(sender As Object, e As EventArgs)
        With FolderBrowserDialog1
            .Description = "Select the folder in which to place your files."
            .RootFolder = Environment.SpecialFolder.MyComputer
            .ShowNewFolderButton = False
        End With

        If Me.FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtProfilePubLoc1.Text = Me.FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btnProfilesFileLoc_Click(sender As Object, e As EventArgs) Handles btnProfilesFileLoc.Click
        ' Opens the per-user application data folder, where profiles.txt is saved.
        Process.Start(Application.UserAppDataPath)
    End Sub

    ''' <summary>
    ''' Removes the selected profiles, then rewrites profiles.txt from the profiles that remain.
    ''' </summary>
    Private Sub btnDelSelProfile_Click(sender As Object, e As EventArgs) Handles btnDelSelProfile.Click

        For Each lvi As ListViewItem In lstProfiles.SelectedItems
            lstProfiles.Items.Remove(lvi)
        Next

        'save the updated profiles
        Dim rtf As New RichTextBox
        ' Each record is a "--" line followed by the name, source, staging and production
        ' location, the five lines that frmHome_Load reads back.
        For Each ProfileItems In lstProfiles.Items
            rtf.AppendText("--" & vbNewLine _
                           & ProfileItems.Text & vbNewLine _
                           & ProfileItems.subitems(1).text & vbNewLine _
                           & ProfileItems.subitems(2).text & vbNewLine _
                           & ProfileItems.subitems(3).text & vbNewLine)
        Next
        ' SaveFile in plain text mode writes the box's text as it is and replaces the earlier
        ' file. An empty list leaves an empty file.
        rtf.SaveFile(Application.UserAppDataPath & "\profiles.txt", System.Windows.Forms.RichTextBoxStreamType.PlainText)
    End Sub

    ''' <summary>
    ''' FocusedItem fills two sets of text boxes: the add/edit panel and the set ending in 1.
    ''' Subitems 1 to 3 hold the source, staging and publication locations. Nothing changes when the
    ''' selection becomes empty.
    ''' </summary>
    Private Sub lstProfiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstProfiles.SelectedIndexChanged
        'displays the info from the clicked profile
        If lstProfiles.SelectedItems.Count <= 0 Then

        Else
            txtProfileName.Text = lstProfiles.FocusedItem.Text
            txtProfileName1.Text = lstProfiles.FocusedItem.Text
            txtProfileSource.Text = lstProfiles.FocusedItem.SubItems(1).Text
            txtProfileSource1.Text = lstProfiles.FocusedItem.SubItems(1).Text
            txtProfileStagingLoc.Text = lstProfiles.FocusedItem.SubItems(2).Text
            txtProfileStagingLoc1.Text = lstProfiles.FocusedItem.SubItems(2).Text
            txtProfilePubLoc.Text = lstProfiles.FocusedItem.SubItems(3).Text
            txtProfilePubLoc1.Text = lstProfiles.FocusedItem.SubItems(3).Text
        End If
    End Sub

    ''' <summary>
    ''' With a profile selected, this labels the action button Update, slides the add/edit panel in
    ''' as adding does, and rewrites profiles.txt from the list as it stands. With none selected, it
    ''' shows a message.
    ''' </summary>
    Private Sub btnProfileUpdate_Click(sender As Object, e As EventArgs) Handles btnProfileUpdate1.Click
        Dim MsgBoxInfo As String = "You must first select a Profile from the list."
        Dim strTitle As String = "Update Profile"
        If lstProfiles.SelectedItems.Count > 0 Then
            btnAddEditProfile.Text = "Update"

            'slide the pnl in from the right
            With pnlAddEditProfile
                .Location = New Point(570, picHeader.Height + picButtonbar.Height + pnlInfo.Height)
                .Visible = True
            End With
            While pnlAddEditProfile.Location.X <> 1
                pnlAddEditProfile.Location = New Point(pnlAddEditProfile.Location.X - 1, 162)
            End While

            'save the updated profiles
            Dim rtf As New RichTextBox
            For Each ProfileItems In Me.lstProfiles.Items
                rtf.AppendText("--" & vbNewLine _
                               & ProfileItems.Text & vbNewLine _
                               & ProfileItems.subitems(1).text & vbNewLine _
                               & ProfileItems.subitems(2).text & vbNewLine _
                               & ProfileItems.subitems(3).text & vbNewLine)
            Next
            rtf.SaveFile(Application.UserAppDataPath & "\profiles.txt", System.Windows.Forms.RichTextBoxStreamType.PlainText)


        Else
            MsgBox(MsgBoxInfo, MsgBoxStyle.Information, strTitle)
        End If
    End Sub

#End Region

#End Region
End Class

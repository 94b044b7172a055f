Partial Public Class frmHome

#Region "Manage Profiles Tab"


    ''' <summary>
    ''' Asks for confirmation with No as the default button, and only acts on Yes.
    ''' </summary>
    Private Sub btnDeleteAllProfiles_Click(sender As Object, e As EventArgs) Handles btnDeleteAllProfiles.Click

        Dim responseDeleteAllProfiles As MsgBoxResult
        responseDeleteAllProfiles = MsgBox("This will delete all configured profiles. Do you want to continue?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Profiles Confirmation")

        If responseDeleteAllProfiles = MsgBoxResult.Yes Then
            ' Clears the list and the four profile boxes on the main tab, then rewrites
            ' profiles.txt from the now-empty list.
            lstProfiles.Items.Clear()
            txtProfileName1.Text = ""
            txtProfileSource1.Text = ""
            txtProfileStagingLoc1.Text = ""
            txtProfilePubLoc1.Text = ""

            Dim NewProfileFile As New RichTextBox

            ' The list was cleared just above, so this loop adds nothing and profiles.txt is saved
            ' as an empty file, removing every stored profile.
            For Each item In lstProfiles.Items
                NewProfileFile.AppendText("--" & vbNewLine & item.Text & vbNewLine & _
                                          item.subitems(1).text & vbNewLine & _
                                          item.subitems(2).text & vbNewLine & _
                                          item.subitems(3).text & vbNewLine)
            Next

            ' The file sits in the per-user application data folder and is overwritten in full, in
            ' the same format that the add and update handlers write.
            NewProfileFile.SaveFile(Application.UserAppDataPath & "\profiles.txt", RichTextBoxStreamType.PlainText)


        End If
    End Sub

    Private Sub lstProfiles_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lstProfiles.ColumnClick
        ' Static keeps the last clicked column between clicks; -1 means no column has been clicked
        ' yet, so the first click always sorts ascending.
        Static SortColumn As Integer = -1

        ' Example: clicking column 2 sorts ascending, clicking column 2 again sorts descending,
        ' and then clicking column 0 goes back to ascending on the new column.
        If e.Column <> SortColumn Then
            'Set the sort column to the new one, and set the sort order to ascending by default.
            SortColumn = e.Column
            lstProfiles.Sorting = SortOrder.Ascending
        Else
            'Determine what the last sort order was and change it.
            If lstProfiles.Sorting = SortOrder.Ascending Then
                lstProfiles.Sorting = SortOrder.Descending
            Else
                lstProfiles.Sorting = SortOrder.Ascending
            End If
        End If

        'Sort the list.
        lstProfiles.Sort()

        'Set the ListViewItemSorter property to a new ListViewItemComparer object.
        lstProfiles.ListViewItemSorter = New ListViewItemComparer(e.Column, lstProfiles.Sorting)

    End Sub

    ''' <summary>
    ''' Reads the focused row and the profile name on the UI thread and passes them as a two-element
    ''' array, which DoWork reads as e.Argument(0) and e.Argument(1).
    ''' </summary>
    Private Sub btnProfileGo_Click(sender As Object, e As EventArgs) Handles btnProfileGo.Click
        ' While a publish is still running, further clicks are ignored rather than queued.
        If Not BackgroundWorker3.IsBusy Then BackgroundWorker3.RunWorkerAsync({lstProfiles.FocusedItem, txtProfileName1.Text})

    End Sub

    ''' <summary>
    ''' Recursive, depth first: each folder is emptied of files, then of subfolders, before it is
    ''' removed itself, because Directory.Delete without the recursive flag only removes an empty
    ''' folder. A path that does not exist is ignored.
    ''' </summary>
    Private Sub DeleteDirectory(path As String)
        If IO.Directory.Exists(path) Then
            'Delete all files from the Directory
            For Each filename As String In IO.Directory.GetFiles(path)
                ' A file that cannot be deleted raises an exception, and the folder is left partly
                ' emptied.
                IO.File.Delete(filename)
            Next
            'Delete all child Directories
            For Each dir As String In IO.Directory.GetDirectories(path)
                DeleteDirectory(dir)
            Next
            'Delete a Directory
            IO.Directory.Delete(path)
        End If
    End Sub


    Private Sub chkZipOutput_CheckedChanged(sender As Object, e As EventArgs) Handles chkZipOutput.CheckedChanged
        'Generate the zip file name.
        Dim CurrDateTime As Date = Date.Now
        Dim DateFormat As String = "yyyyMMdd-HHMM"
        CurrDateTime.ToString(DateFormat)
        ' This is the same minute-resolution stamp that DoWork uses when it names the publish zip.
        Dim myDateString As String = Date.Now.ToString("yyyyMMdd-HHmm")

        ' Gives a name of the form ProfileName_yyyyMMdd-HHmm.zip, built from the profile name box
        ' on the main tab.
        Dim newZipFileName As String = "My Documents\" & txtProfileName1.Text & "_" & myDateString & ".zip"
    End Sub

    Private Sub Label21_Click(sender As Object, e As EventArgs) Handles Label21.Click

    End Sub

    Private Sub txtProfilePubLoc_TextChanged(sender As Object, e As EventArgs) Handles txtProfilePubLoc1.TextChanged

    End Sub

    ''' <summary>
    ''' One button serves both modes. Its caption, "Add" or "Update", selects the branch, and any
    ''' other caption does nothing. Both branches read the panel's text boxes (txtProfileName and so
    ''' on), not the main tab's boxes that end in 1.
    ''' </summary>
    Private Sub btnAddProfile_Click_1(sender As Object, e As EventArgs) Handles btnAddEditProfile.Click

        ' The four fields are checked in order. The first empty one is reported and the handler
        ' returns before anything is added or saved. A field that holds only spaces passes.
        If btnAddEditProfile.Text = "Add" Then
            Dim ProfileNameEmptyError As String = "You must provide a name for the Profile."
            Dim ProfileSourceEmptyError As String = "You must provide a Source location for the Profile."
            Dim ProfileStagingLocEmptyError As String = "You must provide a Staging location for the Profile."
            Dim ProfileProdLocEmptyError As String = "You must provide a Production location for the Profile."

            'Check to make sure there is a Profile Name.
            If txtProfileName.Text = "" Then
                MsgBox(ProfileNameEmptyError, MsgBoxStyle.OkOnly, "SelvoTix DITA Tools - Add Profile")
                Return
            End If

            'Check to make sure there is a value for Profile Source Location.
            If txtProfileSource.Text = "" Then
                MsgBox(ProfileSourceEmptyError, MsgBoxStyle.OkOnly, "SelvoTix DITA Tools - Add Profile")
                Return
            End If

            'Check to make sure there is a value for Profile Staging Location.
            If txtProfileStagingLoc.Text = "" Then
                MsgBox(ProfileStagingLocEmptyError, MsgBoxStyle.OkOnly, "SelvoTix DITA Tools - Add Profile")
                Return
            End If

            'Check to make sure there is a value for Profile Publish Location.
            If txtProfilePubLoc.Text = "" Then
                MsgBox(ProfileProdLocEmptyError, MsgBoxStyle.OkOnly, "SelvoTix DITA Tools - Add Profile")
                Return
            End If


            'Add barebones Profile Item
            Dim newProfile As New ListViewItem
            newProfile.Text = txtProfileName.Text
            newProfile.SubItems.Add(txtProfileSource.Text)
            newProfile.SubItems.Add(txtProfileStagingLoc.Text)
            newProfile.SubItems.Add(txtProfilePubLoc.Text)

            ' A duplicate name is not checked, so two rows can share one name.
            lstProfiles.Items.Add(newProfile)

            '---Save the List Items to the file---
            Dim NewProfileFile As New RichTextBox

            ' Every row is written again, not just the new one. Each record is a "--" separator
            ' line followed by the name, source, staging and publish lines. For example, one
            ' profile gives five lines in the file.
            For Each item In lstProfiles.Items
                NewProfileFile.AppendText("--" & vbNewLine & item.Text & vbNewLine & _
                                          item.subitems(1).text & vbNewLine & _
                                          item.subitems(2).text & vbNewLine & _
                                          item.subitems(3).text & vbNewLine)
            Next

            NewProfileFile.SaveFile(Application.UserAppDataPath & "\profiles.txt", RichTextBoxStreamType.PlainText)

            '---Close the Add/Edit panel---
            With pnlAddEditProfile
                .Visible = False
                ' The panel is both hidden and moved off to the side. The boxes are cleared so the
                ' next Add starts empty.
                .Location = New Point(570, 162)   '-- IMPORTANT LOCATION:  This location puts the Profile panel outside the visibile area, thus hiding it.
                txtProfileName.Text = ""
                txtProfilePubLoc.Text = ""
                txtProfileSource.Text = ""
                txtProfileStagingLoc.Text = ""
            End With



        ElseIf btnAddEditProfile.Text = "Update" Then




            ' Update edits the focused row in place and needs one to exist; with no focused row,
            ' selectedProfile is Nothing and the property sets below fail.
            With lstProfiles
                Dim selectedProfile As ListViewItem
                selectedProfile = lstProfiles.FocusedItem

                selectedProfile.Text = txtProfileName.Text
                selectedProfile.SubItems(1).Text = txtProfileSource.Text
                selectedProfile.SubItems(2).Text = txtProfileStagingLoc.Text
                selectedProfile.SubItems(3).Text = txtProfilePubLoc.Text
            End With

            ' The whole list is saved again, so the edit persists in the same record format that
            ' Add uses.
            Dim NewProfileFile As New RichTextBox

            For Each item In lstProfiles.Items
                NewProfileFile.AppendText("--" & vbNewLine & item.Text & vbNewLine & _
                                          item.subitems(1).text & vbNewLine & _
                                          item.subitems(2).text & vbNewLine & _
                                          item.subitems(3).text & vbNewLine)
            Next

            NewProfileFile.SaveFile(Application.UserAppDataPath & "\profiles.txt", RichTextBoxStreamType.PlainText)

            '---Close the Add/Edit panel---
            With pnlAddEditProfile
                ' Unlike the Add branch, the panel's text boxes keep their values after an update.
                .Visible = False
                .Location = New Point(570, 162)  '-- IMPORTANT LOCATION:  This location puts the Profile panel outside the visibile area, thus hiding it.
            End With

        End If

    End Sub

    ''' <summary>
    ''' This has no Handles clause. Its steps match the Update branch of btnAddProfile_Click_1: edit
    ''' the focused row, resave every row, and hide the panel.
    ''' </summary>
    Private Sub btnProfileUpdate_Click_1(sender As Object, e As EventArgs)



        Dim selectedProfile As ListViewItem
        selectedProfile = lstProfiles.FocusedItem


        selectedProfile.Text = txtProfileName.Text
        selectedProfile.SubItems(1).Text = txtProfileSource.Text
        selectedProfile.SubItems(2).Text = txtProfileStagingLoc.Text
        selectedProfile.SubItems(3).Text = txtProfilePubLoc.Text


        Dim NewProfileFile As New RichTextBox

        For Each item In lstProfiles.Items
            NewProfileFile.AppendText("--" & vbNewLine & item.Text & vbNewLine & _
                                      item.subitems(1).text & vbNewLine & _
                                      item.subitems(2).text & vbNewLine & _
                                      item.subitems(3).text & vbNewLine)
        Next

        NewProfileFile.SaveFile(Application.UserAppDataPath & "\profiles.txt", RichTextBoxStreamType.PlainText)

        '---Close the Add/Edit panel---
        With pnlAddEditProfile
            .Visible = False
            .Location = New Point(570, 162)  '-- IMPORTANT LOCATION:  This location puts the Profile panel outside the visibile area, thus hiding it.
        End With

    End Sub

    Private Sub btnProfileBrowseSource2_Click(sender As Object, e As EventArgs) Handles btnProfileBrowseSource2.Click
        ' FolderBrowserDialog1 is shared by all three browse buttons. This one does not set
        ' RootFolder, so it keeps whatever root the last staging or production browse set.
        With FolderBrowserDialog1
            .Description = "Select the folder containing your SOURCE files."
            .SelectedPath = "C:\"
            ' The source must already exist, so creating a new folder is turned off here, unlike
            ' the staging and production browsers.
            .ShowNewFolderButton = False


            ' On Cancel, the text box keeps its previous value.
            If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
                txtProfileSource.Text = FolderBrowserDialog1.SelectedPath
            End If

        End With
    End Sub

    Private Sub btnProfileBrowsePubLoc2_Click(sender As Object, e As EventArgs) Handles btnProfileBrowsePubLoc2.Click
        With FolderBrowserDialog1
            .Description = "Select the PRODUCTION location to place your files."
            .RootFolder = Environment.SpecialFolder.MyComputer
            .ShowNewFolderButton = True

            If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
                txtProfilePubLoc.Text = FolderBrowserDialog1.SelectedPath
            End If

        End With
    End Sub

    ''' <summary>
    ''' Cancel hides the panel the same way Add and Update do, but leaves its text boxes as they
    ''' are.
    ''' </summary>
    Private Sub btnProfileCancel_Click(sender As Object, e As EventArgs) Handles btnProfileCancel.Click
        With pnlAddEditProfile
            .Visible = False
            .Location = New Point(570, 162)  'This needs to go to a location just outside the visible area.
        End With
    End Sub
    Private Sub btnProfileBrowseStaging_Click(sender As Object, e As EventArgs) Handles btnProfileBrowseStaging.Click
        With FolderBrowserDialog1
            .Description = "Select the STAGING location to place your files."
            .RootFolder = Environment.SpecialFolder.MyComputer
            .ShowNewFolderButton = True

            If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
                txtProfileStagingLoc.Text = FolderBrowserDialog1.SelectedPath
            End If

        End With
    End Sub


    ''' <summary>
    ''' Ticking Staging clears Production, and chkProduction_CheckedChanged does the reverse.
    ''' Unticking one does not tick the other, so both can end up clear, and DoWork rejects that
    ''' case with a message.
    ''' </summary>
    Private Sub chkStaging_CheckedChanged(sender As Object, e As EventArgs) Handles chkStaging.CheckedChanged
        If chkStaging.Checked = True Then
            chkProduction.Checked = False
        End If
    End Sub

    Private Sub chkProduction_CheckedChanged(sender As Object, e As EventArgs) Handles chkProduction.CheckedChanged
        If chkProduction.Checked = True Then
            chkStaging.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Passing a folder path to Process.Start opens that folder in the shell's file browser. An
    ''' empty box is skipped; a path that does not exist raises an exception.
    ''' </summary>
    Private Sub btnExploreStaging_Click(sender As Object, e As EventArgs) Handles btnExploreStaging.Click
        If txtProfileStagingLoc.Text <> "" Then
            System.Diagnostics.Process.Start(txtProfileStagingLoc.Text)
        End If
    End Sub

    Private Sub btnExploreProd_Click(sender As Object, e As EventArgs) Handles btnExploreProd.Click
        If txtProfilePubLoc.Text <> "" Then
            System.Diagnostics.Process.Start(txtProfilePubLoc.Text)
        End If
    End Sub

#End Region

#Region "Home Tab - MouseEnter/Leave"

    ''' <summary>
    ''' Clicking the label, the picture, or Label3 forwards the same sender and e to
    ''' btnPubAssist_Click, so all three act like that button.
    ''' </summary>
    Private Sub Label18_Click(sender As Object, e As EventArgs) Handles Label18.Click
        btnPubAssist_Click(sender, e)
    End Sub

    Private Sub PictureBox15_Click(sender As Object, e As EventArgs) Handles PictureBox15.Click
        btnPubAssist_Click(sender, e)
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        btnPubAssist_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Each help link opens a location held in GlobalVariables through the shell.
    ''' </summary>
    Private Sub LinkLabel13_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel13.LinkClicked
        System.Diagnostics.Process.Start(GlobalVariables.Help_ContentPrep)
    End Sub

    Private Sub LinkLabel1_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start(GlobalVariables.Help_DITAOT)
    End Sub

    Private Sub LinkLabel4_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        System.Diagnostics.Process.Start(GlobalVariables.Help_Ditaval)
    End Sub


#Region "Manage Profiles Help MouseEnter/Leave"

    ''' <summary>
    ''' The hand cursor over the picture and the two labels shows that they can be clicked, and
    ''' MouseLeave restores the default cursor.
    ''' </summary>
    Private Sub PictureBox15_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox15.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox15_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox15.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Label18_MouseEnter(sender As Object, e As EventArgs) Handles Label18.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub Label18_MouseLeave(sender As Object, e As EventArgs) Handles Label18.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Label3_MouseEnter(sender As Object, e As EventArgs) Handles Label3.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub Label3_MouseLeave(sender As Object, e As EventArgs) Handles Label3.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

#End Region

    Private Sub LinkLabel12_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel12.LinkClicked
        System.Diagnostics.Process.Start(GlobalVariables.Help_CreateProfile)
    End Sub

    Private Sub LinkLabel3_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        System.Diagnostics.Process.Start(GlobalVariables.Help_EditProfile)
    End Sub

    Private Sub LinkLabel14_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel14.LinkClicked
        System.Diagnostics.Process.Start(GlobalVariables.Help_Publishing)
    End Sub


#End Region

#Region "About Tab - Check for Updates"
    ''' <summary>
    ''' Locks the button and shows the progress UI, then starts Timer1. The first increment happens
    ''' right away through CheckForUpdates, and each later tick adds 5 more.
    ''' </summary>
    Private Sub btnCheckForUpdate_Click(sender As Object, e As EventArgs) Handles btnCheckForUpdate.Click
        btnCheckForUpdate.Enabled = False
        progbarCheckUpdate.Visible = True
        lblProgressPercent.Visible = True
        lblCheckingForUpdate.Visible = True
        pbUpToDate.Visible = False
        btnCheckForUpdate.Text = "Checking for updates..."
        Timer1.Start()
        ' This shows the value before CheckForUpdates adds its first 5.
        lblProgressPercent.Text = CStr(progbarCheckUpdate.Value)
        CheckForUpdates()
    End Sub

    ''' <summary>
    ''' Steps the bar by 5. The request is made only when the value lands exactly on 100; starting
    ''' from 0, that takes twenty increments in all, this one plus nineteen timer ticks. Timer1_Tick
    ''' holds the same logic, so whichever call reaches 100 does the check.
    ''' </summary>
    Private Sub CheckForUpdates()
        On Error GoTo ErrorHandler
        progbarCheckUpdate.Increment(5)
        lblProgressPercent.Text = CStr(progbarCheckUpdate.Value)

        If progbarCheckUpdate.Value = 100 Then
            ' Stopping the timer first keeps later ticks from running the request again.
            Timer1.Stop()
            If progbarCheckUpdate.Value = 100 Then
                ' Open a request for the URL.
                Dim Req As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create(GlobalVariables.VersionFileLocation)
                ' Get the response...
                Dim Resp As System.Net.HttpWebResponse = Req.GetResponse()
                ' Get the response stream.
                Dim ResponseReader As New IO.StreamReader(Resp.GetResponseStream())
                ' Read the response stream to the end; web site content.
                Dim strWebResp As String = ResponseReader.ReadToEnd()
                ' The request, response and comparison run on the UI thread, so the form does not
                ' respond until the download finishes.
                Resp.Close()
                'Get current version from the assembly and see if it matches the content of strWebResp
                Dim currentVersion As String = Application.ProductVersion
                'Check for changes
                If strWebResp.Trim() = currentVersion Then
                    lblCheckingForUpdate.Text = "You are up to date!"
                    With pbUpToDate
                        .Visible = True
                        .Size = New Size(35, 35)
                        ' The tick icon is placed differently in each branch, at (168, 87) for up
                        ' to date and (180, 110) for an update, to sit beside the differing label
                        ' text.
                        .Location = New Point(168, 87)
                    End With
                    ' Only the up-to-date branch hides the bar and percentage; the update branch
                    ' leaves them showing beside "Downloading update...".
                    progbarCheckUpdate.Visible = False
                    lblProgressPercent.Visible = False
                    With btnCheckForUpdate
                        .Enabled = True
                        .Text = "Check for Updates"
                    End With

                Else
                    ' The label shows the downloaded text untrimmed, so a trailing newline from
                    ' the file appears in the label.
                    lblCheckingForUpdate.Text = "Ver " & strWebResp & " is available!" & vbNewLine & "Downloading update..."
                    With pbUpToDate
                        .Visible = True
                        .Size = New Size(35, 35)
                        .Location = New Point(180, 110)
                    End With
                    'Navigate to the file and let the browser start it.
                    wbCheckUpdate.Navigate(GlobalVariables.SetupFileLocation)
                    With btnCheckForUpdate
                        .Enabled = True
                        .Text = "Check for Updates"
                    End With
                End If
            End If
        End If

        ' Exit Sub keeps the normal path from running into the handler.
        Exit Sub

ErrorHandler:
        ' Shows the error number and text, then re-enables the button. The progress bar and labels
        ' stay as they were when the error occurred.
        MsgBox(Err.Number & vbNewLine & Err.Description)
        With btnCheckForUpdate
            .Enabled = True
            .Text = "Check for Updates"
        End With
    End Sub

    ''' <summary>
    ''' Runs on each Timer1 interval and repeats the CheckForUpdates logic, except that here the
    ''' browser navigation comes before the label update.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        On Error GoTo ErrorHandler
        progbarCheckUpdate.Increment(5)
        lblProgressPercent.Text = CStr(progbarCheckUpdate.Value)
        If progbarCheckUpdate.Value = 100 Then
            Timer1.Stop()
            If progbarCheckUpdate.Value = 100 Then
                ' Open a request for the URL.
                Dim Req As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create(GlobalVariables.VersionFileLocation)
                ' Get the response...
                Dim Resp As System.Net.HttpWebResponse = Req.GetResponse()
                ' Get the response stream.
                Dim ResponseReader As New IO.StreamReader(Resp.GetResponseStream())
                ' Read the response stream to the end; web site content.
                Dim strWebResp As String = ResponseReader.ReadToEnd()
                Resp.Close()
                'Get current version from the assembly and see if it matches the content of strWebResp
                Dim currentVersion As String = Application.ProductVersion
                'Check for changes
                If strWebResp.Trim() = currentVersion Then
                    lblCheckingForUpdate.Text = "You are up to date!"
                    With pbUpToDate
                        .Visible = True
                        .Size = New Size(35, 35)
                        .Location = New Point(168, 87)
                    End With
                    progbarCheckUpdate.Visible = False
                    lblProgressPercent.Visible = False
                    With btnCheckForUpdate
                        .Enabled = True
                        .Text = "Check for Updates"
                    End With

                Else
                    'Navigate to the file and let the browser start it.
                    wbCheckUpdate.Navigate(GlobalVariables.SetupFileLocation)
                    lblCheckingForUpdate.Text = "Ver " & strWebResp & " is available!" & vbNewLine & "Downloading update..."
                    With pbUpToDate
                        .Visible = True
                        .Size = New Size(35, 35)
                        .Location = New Point(180, 110)
                    End With
                    With btnCheckForUpdate
                        .Enabled = True
                        .Text = "Check for Updates"
                    End With
                End If
            End If
        End If

        Exit Sub

ErrorHandler:
        ' Error 20 resumes at the statement after the failing one. Case 0 does nothing, so, like
        ' any other number, it goes on to the message box and re-enables the button.
        Select Case Err.Number
            Case 0
            Case 20
                Resume Next
        End Select

        ' After a failed request the timer is already stopped, so the user has to click the button
        ' again to retry.
        MsgBox(Err.Number & vbNewLine & Err.Description)
        With btnCheckForUpdate
            .Enabled = True
            .Text = "Check for Updates"
        End With
    End Sub


#End Region

End Class

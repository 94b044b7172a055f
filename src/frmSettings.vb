' Shows and edits the folder locations the program keeps in its settings (content to convert,
' ditaval files, the DITA-OT install, the dev folder and the zip archive folder), and lists the
' files in the archive folder. On load, the stored values are copied into the text boxes and the
' archive list view is filled. Each browse button opens a folder dialog that starts at the current
' text box value, then writes the result to the text box and to the matching setting. Each default
' button writes a fixed path instead. Some handlers also write registry values with SaveSetting or
' update text boxes on the default instances of other forms.
Imports System.IO
Imports System.ComponentModel
Imports RalleVan.My
Imports System.Environment
Imports Microsoft.VisualBasic.PowerPacks

Public Class frmSettings

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any run-time error below jumps to ErrorHandler, and the Select there decides by
        ' Err.Number whether to resume or report it.
        On Error GoTo ErrorHandler

        ' The ShapeContainer is parented to the form and hosts the LineShape, which draws a gray
        ' horizontal divider at y = 275 from x = 141 to x = 443.
        Dim shpContainer As New ShapeContainer
        Dim line1 As New LineShape

        shpContainer.Parent = Me
        line1.Parent = shpContainer
        line1.BorderColor = Color.DarkGray

        line1.StartPoint = New Point(141, 275)
        line1.EndPoint = New Point(443, 275)
        ' The form is 482 wide, and the tab control is given the same width so it spans the whole
        ' form.
        Width = 470 + 12
        Height = 410
        Me.Icon = My.Resources.Resources.Gears8

        With TabControl1
            .Width = Width
        End With

        ' The tips checkbox is hidden, so the user cannot toggle it and its registry handler is
        ' not reached from the form.
        cbShowTipsonStartup.Visible = False

        Me.txtDefaultConvertLocation.Text = Settings.ContentLoadLocation
        Me.txtDefaultDitavalLocation.Text = Settings.DitavalsLocation
        Me.txtLocationOfDITAOT.Text = Settings.DITAOTLocation
        Me.txtDevFolder.Text = Settings.DevFolderLocation
        Me.txtZipArchiveLocation.Text = Settings.ZipArchiveLocation
        ' The setting holds the text "Yes" or "No", and any other value, including an empty one,
        ' leaves the box unchecked. Setting Checked here raises CheckedChanged whenever the state
        ' changes, so a stored "Yes" runs that handler during load.
        cbCheckUpdatesOnStartup.Checked = (Settings.OnStartup_CheckUpdates = "Yes")

        ' The columns are rebuilt from scratch, with the same layout that
        ' btnDeleteAllArchives_Click uses, so both paths produce the same view.
        With lvArchives
            .View = View.Details
            .Items.Clear()
            .Columns.Clear()
            .Columns.Add("Name", 200, HorizontalAlignment.Left)
            .Columns.Add("Size (KB)", 50, HorizontalAlignment.Left)
            .Columns.Add("Date Modified", 120, HorizontalAlignment.Left)
        End With

        ' The path comes from the text box just filled from the setting. An empty or missing
        ' folder raises an error that jumps to ErrorHandler, which shows it in a message box and
        ' ends the sub, so the list stays empty and the form is not centered.
        Dim myDir = New IO.DirectoryInfo(txtZipArchiveLocation.Text)
        Dim fi() As IO.FileInfo
        Dim fiItem As IO.FileInfo
        ' GetFiles with no arguments returns only the files at the top level of the folder, not
        ' those in subfolders.
        fi = myDir.GetFiles

        For Each fiItem In fi
            With lvArchives.Items.Add(fiItem.Name)
                ' The size is integer division by 1024 plus one, so it never shows 0. For example,
                ' 0 bytes gives 1, 1023 gives 1, 1024 gives 2 and 1500 gives 1 + 1 = 2.
                .SubItems.Add(fiItem.Length \ 1024 + 1)
                ' The date is turned into text using the current culture's date format.
                .SubItems.Add(fiItem.LastWriteTime)
            End With
        Next

        ' This line runs only if nothing above raised an error.
        Me.CenterToParent()


' Control reaches this label in two ways: by falling through after a clean run, when Err.Number is
' 0, or by jumping here from an error.
ErrorHandler:

        ' The next statement handles any run-time errors
        ' that occur in the preceding procedure.
        Select Case Err.Number
            Case 0      '  No error.
                Exit Sub    '  Exit before reaching error code.
            Case 13         '  Type mismatch error.
                ' Resume Next continues at the statement after the one that failed, so a type
                ' mismatch skips just that one step.
                Resume Next 'Skip to next instruction.
            Case 20         '  Resume without Error error.
                Resume Next 'Skip to next instruction.
            Case Else       '  Handle other situations here...
                ' Any other error is shown as its number and description, and the sub then ends
                ' without resuming.
                MsgBox(Err.Number & vbNewLine & Err.Description)
        End Select

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub bShowTips_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbShowTipsonStartup.CheckedChanged
        'Save a Setting to show the user that the Splash Screen was shown 
        If cbShowTipsonStartup.Checked = True Then

            ' SaveSetting writes under the program's own registry area, keyed by app name, section
            ' and key. On uncheck, a key of Nothing makes DeleteSetting remove the whole Tips
            ' section.
            SaveSetting("SelvoTix DITA Tools", "Tips", "Startup", "1")
        ElseIf cbShowTipsonStartup.Checked = False Then
            DeleteSetting("SelvoTix DITA Tools", "Tips", Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Checking writes both a registry value and the setting. Unchecking changes only the setting,
    ''' and the setting is the value that load reads back.
    ''' </summary>
    Private Sub cbCheckUpdatesOnStartup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCheckUpdatesOnStartup.CheckedChanged

        'Save a Setting to show the user that the Updates are going to be check or not  at the startup
        If cbCheckUpdatesOnStartup.Checked = True Then

            SaveSetting("SelvoTix DITA Tools", "Updates", "Startup", "1")
            Settings.OnStartup_CheckUpdates = "Yes"

        ElseIf cbCheckUpdatesOnStartup.Checked = False Then

            Settings.OnStartup_CheckUpdates = "No"

        End If

    End Sub

    ''' <summary>
    ''' The browse-and-store steps match btnChangeDefaultConvertLocation_Click_1.
    ''' </summary>
    Private Sub btnChangeDefaultConvertLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        With txtDefaultConvertLocation
            .TextAlign = HorizontalAlignment.Left
            .ForeColor = Color.Black
        End With

        Dim fbdOutputFolder As New FolderBrowserDialog()

        ' With Desktop as the root, browsing covers the whole desktop namespace, and SelectedPath
        ' preselects the current folder inside it.
        fbdOutputFolder.RootFolder = SpecialFolder.Desktop

        ' An empty text box falls back to the root of drive C as the starting folder.
        If txtDefaultConvertLocation.Text = "" Then
            fbdOutputFolder.SelectedPath = "C:\"
        Else
            fbdOutputFolder.SelectedPath = txtDefaultConvertLocation.Text
        End If

        fbdOutputFolder.Description = "Select the location of the files to convert"

        If fbdOutputFolder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtDefaultConvertLocation.Text = fbdOutputFolder.SelectedPath

        End If

        ' This runs whether or not the dialog returned OK. On cancel it stores the text that is
        ' already in the box.
        Settings.ContentLoadLocation = txtDefaultConvertLocation.Text


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        With txtDefaultDitavalLocation
            .TextAlign = HorizontalAlignment.Left
            .ForeColor = Color.Black
        End With

        Dim fbdOutputFolder As New FolderBrowserDialog()

        fbdOutputFolder.RootFolder = SpecialFolder.Desktop

        If txtDefaultDitavalLocation.Text = "" Then
            fbdOutputFolder.SelectedPath = "C:\"
        Else
            fbdOutputFolder.SelectedPath = txtDefaultDitavalLocation.Text
        End If


        fbdOutputFolder.Description = "Select the location of the files to convert"

        If fbdOutputFolder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtDefaultDitavalLocation.Text = fbdOutputFolder.SelectedPath

        End If

        ' Unlike the other ditaval handlers, this one stores the path in the registry under
        ' Locations rather than in Settings.
        SaveSetting("SelvoTix DITA Tools", "Locations", "Ditaval", txtDefaultDitavalLocation.Text)

    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        With txtLocationOfDITAOT
            .TextAlign = HorizontalAlignment.Left
            .ForeColor = Color.Black
        End With

        Dim fbdOutputFolder As New FolderBrowserDialog()

        fbdOutputFolder.RootFolder = SpecialFolder.Desktop

        If txtLocationOfDITAOT.Text = "" Then
            fbdOutputFolder.SelectedPath = "C:\"
        Else
            fbdOutputFolder.SelectedPath = txtLocationOfDITAOT.Text
        End If

        fbdOutputFolder.Description = "Select the location of the DITA-OT Installation"

        If fbdOutputFolder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtLocationOfDITAOT.Text = fbdOutputFolder.SelectedPath

        End If

        Settings.DITAOTLocation = txtLocationOfDITAOT.Text

        ' Refreshing the default instance of Form1 makes it redraw after the DITA-OT location
        ' changes.
        Form1.Refresh()

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnDeleteDITAOTRegistry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtLocationOfDITAOT.Text = ""
    End Sub

    Private Sub btnDeleteAllRegistrySettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only the ContentPrep registry key is removed. The three text boxes are cleared, but the
        ' Settings values are not touched here.
        DeleteSetting("SelvoTix DITA Tools", "Locations", "ContentPrep")
        txtLocationOfDITAOT.Text = ""
        txtDefaultDitavalLocation.Text = ""
        txtDefaultConvertLocation.Text = ""

    End Sub

    Private Sub cbUseVersion1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub rbVersion1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVersion1.CheckedChanged

        ' Only the button that becomes checked writes the value, so each switch between the two
        ' radio buttons leaves one stored startup form name.
        If rbVersion1.Checked = True Then
            SaveSetting("SelvoTix DITA Tools", "Startup", "StartupForm", "Form1")
        End If

    End Sub

    Private Sub rbVersion2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVersion2.CheckedChanged
        If rbVersion2.Checked = True Then
            SaveSetting("SelvoTix DITA Tools", "Startup", "StartupForm", "FormHome")
        End If

    End Sub

    Private Sub btnRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestart.Click

        'Refresh Values
        My.Settings.Save() ' the restarted program reads the locations set in this run
        ' Settings are saved on the line above so the new instance reads them. Restart then closes
        ' this instance and starts a new one.
        System.Windows.Forms.Application.Restart()
        System.Windows.Forms.Application.Exit()

    End Sub

    Private Sub btnSelectDefaultDITAOTLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnDefaultConvLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtDefaultConvertLocation.Text = "C:\ContentLoad"
        Settings.ContentLoadLocation = txtDefaultConvertLocation.Text

    End Sub

    Private Sub btnCheckForNewVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckForNewVersion.Click

        ' frmUpdate is shown modeless through its default instance and kept above other windows.
        With frmUpdate
            .Show()
            .TopMost = True
        End With

    End Sub

    Private Sub btnQuickSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnQuickSettings_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuickSettings.Click
        Dim defaultArchiveLocation As String

        ' The path is the user's Documents folder plus a fixed folder name, ending in a backslash.
        ' The folder is not created here.
        defaultArchiveLocation = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\DITA Tools Archives\"

        ' Four settings get fixed values. DevFolderLocation is left unchanged, so its text box
        ' below just shows the stored value again.
        With Settings
            .ContentLoadLocation = "C:\ContentLoad"
            .DITAOTLocation = "C:\DITA-OT\DITA-OT-TALLENEX"
            .DitavalsLocation = "C:\Ditavals"
            .ZipArchiveLocation = defaultArchiveLocation
        End With

        txtLocationOfDITAOT.Text = Settings.DITAOTLocation
        txtDefaultConvertLocation.Text = Settings.ContentLoadLocation
        txtDefaultDitavalLocation.Text = Settings.DitavalsLocation
        txtDevFolder.Text = Settings.DevFolderLocation
        txtZipArchiveLocation.Text = Settings.ZipArchiveLocation


    End Sub

    Private Sub btnDefaultConvLoc_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultConvLoc.Click
        txtDefaultConvertLocation.Text = "C:\ContentLoad"
        ' The default instance of frmHome is updated too, so the main form shows the new location
        ' without reloading.
        frmHome.txtLocationOfConvertFiles.Text = "C:\ContentLoad"
        Settings.ContentLoadLocation = txtDefaultConvertLocation.Text

    End Sub

    Private Sub btnSelectDefaultDITAOTLoc_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectDefaultDITAOTLoc.Click
        ' Writes a fixed install path to both the text box and the setting.
        txtLocationOfDITAOT.Text = "C:\DITA-OT\DITA-OT-TALLENEX"

        Settings.DITAOTLocation = txtLocationOfDITAOT.Text

    End Sub

    Private Sub btnBrowseLocationOfDITAOT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseLocationOfDITAOT.Click

        With txtLocationOfDITAOT
            .TextAlign = HorizontalAlignment.Left
            .ForeColor = Color.Black
        End With

        Dim fbdOutputFolder As New FolderBrowserDialog()

        fbdOutputFolder.RootFolder = SpecialFolder.Desktop

        If txtLocationOfDITAOT.Text = "" Then
            fbdOutputFolder.SelectedPath = "C:\"
        Else
            fbdOutputFolder.SelectedPath = txtLocationOfDITAOT.Text
        End If

        fbdOutputFolder.Description = "Select the location of the DITA-OT Installation"

        If fbdOutputFolder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtLocationOfDITAOT.Text = fbdOutputFolder.SelectedPath

        End If

        Settings.DITAOTLocation = txtLocationOfDITAOT.Text


    End Sub


    ''' <summary>
    ''' The text box style is reset before browsing. The dialog result replaces the text only on OK,
    ''' and the text is always written to the setting.
    ''' </summary>
    Private Sub btnChangeDefaultConvertLocation_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeDefaultConvertLocation.Click

        With txtDefaultConvertLocation
            .TextAlign = HorizontalAlignment.Left
            .ForeColor = Color.Black
        End With

        Dim fbdOutputFolder As New FolderBrowserDialog()

        fbdOutputFolder.RootFolder = SpecialFolder.Desktop

        If txtDefaultConvertLocation.Text = "" Then
            fbdOutputFolder.SelectedPath = "C:\"
        Else
            fbdOutputFolder.SelectedPath = txtDefaultConvertLocation.Text
        End If


        fbdOutputFolder.Description = "Select the location of the files to convert"

        If fbdOutputFolder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtDefaultConvertLocation.Text = fbdOutputFolder.SelectedPath

        End If

        Settings.ContentLoadLocation = txtDefaultConvertLocation.Text

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        With txtDefaultDitavalLocation
            .TextAlign = HorizontalAlignment.Left
            .ForeColor = Color.Black
        End With

        Dim fbdOutputFolder As New FolderBrowserDialog()

        fbdOutputFolder.RootFolder = SpecialFolder.Desktop

        If txtDefaultDitavalLocation.Text = "" Then
            fbdOutputFolder.SelectedPath = "C:\"
        Else
            fbdOutputFolder.SelectedPath = txtDefaultDitavalLocation.Text
        End If


        fbdOutputFolder.Description = "Select the location of the files to convert"

        If fbdOutputFolder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' A backslash is appended so the stored folder ends with a separator, matching the
            ' form of the default written in btnDefaultDitaval_Click.
            txtDefaultDitavalLocation.Text = fbdOutputFolder.SelectedPath & "\"

        End If

        Settings.DitavalsLocation = txtDefaultDitavalLocation.Text

    End Sub

    Private Sub btnDefaultDitaval_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultDitaval.Click

        txtDefaultDitavalLocation.Text = "C:\Ditavals\"
        ' The ditaval text box on frmHome also gets the default folder, so the two forms agree.
        frmHome.txtDitavalName.Text = "C:\Ditavals\"
        Settings.DitavalsLocation = txtDefaultDitavalLocation.Text

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        With txtDevFolder
            .TextAlign = HorizontalAlignment.Left
            .ForeColor = Color.Black
        End With

        Dim fbdOutputFolder As New FolderBrowserDialog()

        fbdOutputFolder.RootFolder = SpecialFolder.Desktop

        If txtDevFolder.Text = "" Then
            fbdOutputFolder.SelectedPath = "C:\"
        Else
            fbdOutputFolder.SelectedPath = txtDevFolder.Text
        End If

        ' Same browse-and-store pattern, applied to the dev folder location.
        fbdOutputFolder.Description = "Select the location of the FS.SelvoTix\Dev folder"

        If fbdOutputFolder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtDevFolder.Text = fbdOutputFolder.SelectedPath

        End If

        Settings.DevFolderLocation = txtDevFolder.Text

    End Sub

    Private Sub btnDefaultZipLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultZipLocation.Click
        Dim defaultArchiveLocation As String

        defaultArchiveLocation = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\DITA Tools Archives\"

        txtZipArchiveLocation.Text = defaultArchiveLocation
        ' The text box and the setting get the same Documents-based path as in
        ' btnQuickSettings_Click_1.
        Settings.ZipArchiveLocation = defaultArchiveLocation

    End Sub

    Private Sub btnBrowseZipLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseZipLocation.Click

        With txtZipArchiveLocation
            .TextAlign = HorizontalAlignment.Left
            .ForeColor = Color.Black
        End With

        Dim fbdOutputFolder As New FolderBrowserDialog()

        fbdOutputFolder.RootFolder = SpecialFolder.Desktop

        If txtZipArchiveLocation.Text = "" Then
            fbdOutputFolder.SelectedPath = "C:\"
        Else
            fbdOutputFolder.SelectedPath = txtZipArchiveLocation.Text
        End If


        fbdOutputFolder.Description = "Select the location of the files to convert"

        If fbdOutputFolder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' As with the ditaval folder, a trailing backslash is added to the chosen path before
            ' it is stored.
            txtZipArchiveLocation.Text = fbdOutputFolder.SelectedPath & "\"

        End If

        Settings.ZipArchiveLocation = txtZipArchiveLocation.Text


    End Sub

    Private Sub btnOpenArchiveLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenArchiveLocation.Click

        ' Starting a process on a folder path opens that folder in the shell. The saved setting is
        ' used here, not the text box value.
        Process.Start(My.Settings.ZipArchiveLocation)

    End Sub

    Private Sub btnDeleteAllArchives_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAllArchives.Click
        ' Every file in the archive folder and all its subfolders is sent to the Recycle Bin, and
        ' a dialog appears only on errors. The subfolders themselves remain.
        If My.Computer.FileSystem.DirectoryExists(My.Settings.ZipArchiveLocation) Then
            For Each foundfile As String In My.Computer.FileSystem.GetFiles(My.Settings.ZipArchiveLocation _
            , FileIO.SearchOption.SearchAllSubDirectories, "*.*")

                FileIO.FileSystem.DeleteFile(foundfile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)

            Next
        End If

        With lvArchives
            .View = View.Details
            .Items.Clear()
            .Columns.Clear()
            .Columns.Add("Name", 200, HorizontalAlignment.Left)
            .Columns.Add("Size (KB)", 50, HorizontalAlignment.Left)
            .Columns.Add("Date Modified", 120, HorizontalAlignment.Left)
        End With

        ' The list is rebuilt from the text box path. Because fi starts as an empty array and
        ' GetFiles runs only when the folder exists, a missing folder gives an empty list instead
        ' of an error.
        Dim myDir = New IO.DirectoryInfo(txtZipArchiveLocation.Text)
        Dim fi() As IO.FileInfo = {}
        Dim fiItem As IO.FileInfo
        If myDir.Exists Then fi = myDir.GetFiles

        For Each fiItem In fi
            With lvArchives.Items.Add(fiItem.Name)
                ' The size uses the same rule as in load: bytes divided by 1024, plus one.
                .SubItems.Add(fiItem.Length \ 1024 + 1)
                .SubItems.Add(fiItem.LastWriteTime)
            End With
        Next

    End Sub
End Class

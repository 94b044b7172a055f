''' <summary>
''' The update checks and the DITAVAL filter lists, against the docs-server stand-in that
''' tests/run starts on the folder DOCS_FOLDER.
''' </summary>
Public Class UpdateTests

    ''' <summary>
    ''' Both paths are relative to DOCS_FOLDER; the constructor deletes both files, so each test
    ''' serves only the versions it needs.
    ''' </summary>
    Private Const ToolVersionFile As String = "Help/SelvoTix_Tools/RalleVan/release/versioninfo.txt"
    Private Const DitaOtVersionFile As String = "Help/SelvoTix_Tools/DITAOTInstaller/release/versioninfo.txt"

    ''' <summary>
    ''' The program's own assembly version. Serving it makes an update check report that nothing
    ''' newer exists.
    ''' </summary>
    Private Shared ReadOnly ProgramVersion As String = GetType(frmHome).Assembly.GetName().Version.ToString()

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test starts with a fresh scratch folder
    ''' and with neither version file on the server. File.Delete does nothing when the file is
    ''' already gone.
    ''' </summary>
    Public Sub New()
        Scratch.NewFolder()
        For Each served In {ToolVersionFile, DitaOtVersionFile}
            File.Delete(Path.Combine(Environment.GetEnvironmentVariable("DOCS_FOLDER"), served))
        Next
    End Sub

    ''' <summary>
    ''' Every served file gets a trailing line feed. This is why the downloaded setup is compared
    ''' with "new setup" plus vbLf.
    ''' </summary>
    Private Shared Sub Serve(address As String, content As String)
        Dim file = Path.Combine(Environment.GetEnvironmentVariable("DOCS_FOLDER"), address)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        ' The local variable `file` hides the File class, since Visual Basic ignores case, so the
        ' class is named through IO.
        IO.File.WriteAllText(file, content & vbLf)
    End Sub

    ''' <summary>The installed DITA-OT in the C: stand-in, linked as ./start links it.</summary>
    Private Shared Sub InstallDitaOt(version As String)
        Directory.CreateDirectory("C:/DITA-OT/DITA-OT-TALLENEX")
        ' The file ends in a line feed, but the panel must still show just "2.4".
        File.WriteAllText("C:/DITA-OT/DITA-OT-TALLENEX/tallenex_version.txt", version & vbLf)
        ' Mono reads a doubled backslash in the arguments as one.
        Process.Start("ln", "-s C:/DITA-OT/DITA-OT-TALLENEX/tallenex_version.txt ""C:\DITA-OT\DITA-OT-TALLENEX\\\\tallenex_version.txt""").WaitForExit()
    End Sub

    ''' <summary>Answers the folder dialog with its first folder (the scratch HOME).</summary>
    Private Shared Sub ChooseFirstFolder(box As Form)
        ' Single throws unless the dialog has exactly one TreeView, so a changed dialog layout
        ' fails the test here.
        Dim tree = box.Controls.OfType(Of TreeView)().Single()
        ' The setup is later looked for in the Personal folder, which must be this first node.
        tree.SelectedNode = tree.Nodes(0)
        Dialogs.Buttons(box).First(Function(b) b.Text = "OK").PerformClick()
    End Sub

    <Fact>
    Public Sub DitaOtPanelComparesTheInstalledVersionWithTheServer()
        InstallDitaOt("2.4")
        ' The server has 2.5 and 2.4 is installed, so the panel must offer the download.
        Serve(DitaOtVersionFile, "2.5")
        Using home As New frmHome()
            home.Show()
            home.btnDITAOTInstaller.PerformClick()
            Assert.Equal("Your current version: 2.4", home.lblCurrentDITAVersion.Text)

            home.btnGoDITAOT.PerformClick()
            Assert.StartsWith("New version available!  2.5", home.txtNewDITAOTVersion.Text)
            Assert.True(home.btnDownloadDITAOT.Visible)

            ' This overwrites the served file, so the second click only passes if the version is
            ' fetched again rather than reused.
            Serve(DitaOtVersionFile, "2.4")
            home.btnGoDITAOT.PerformClick()
            Assert.StartsWith("You have the most current version!", home.txtNewDITAOTVersion.Text)
            Assert.False(home.btnDownloadDITAOT.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub DitaOtPanelWaitsForASlowServer()
        InstallDitaOt("2.4")
        ' A proxy that answers the version file after 300 ms, as an ordinary network may.
        Dim slow As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ' Port 0 lets the system pick a free port, which is read back from LocalEndpoint when the
        ' proxy is set.
        slow.Start()
        Threading.Tasks.Task.Run(
            Sub()
                ' Only one connection is accepted. The loop skips request header lines up to the
                ' blank line, and it also stops at end of stream, because Visual Basic treats
                ' Nothing as equal to "".
                Using client = slow.AcceptTcpClient(), reader As New StreamReader(client.GetStream())
                    Do While reader.ReadLine() <> ""
                    Loop
                    Threading.Thread.Sleep(300)
                    ' Content-Length 4 covers "2.5" (three bytes) plus the line feed.
                    Dim reply = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: 4" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & "2.5" & vbLf)
                    client.GetStream().Write(reply, 0, reply.Length)
                End Using
            End Sub)
        ' The default proxy is process-wide, so it is saved and restored in Finally. Otherwise
        ' later tests would send requests to the stopped listener.
        Dim proxy = Net.WebRequest.DefaultWebProxy
        ' Every request now goes to the slow listener, which answers any address with 2.5.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & CType(slow.LocalEndpoint, Net.IPEndPoint).Port)
        Try
            Using home As New frmHome()
                home.Show()
                home.btnDITAOTInstaller.PerformClick()
                home.btnGoDITAOT.PerformClick()
                ' The text is checked as soon as the click returns, so the panel must already have
                ' waited out the 300 ms reply.
                Assert.StartsWith("New version available!  2.5", home.txtNewDITAOTVersion.Text)
            End Using
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
            slow.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub DitaOtPanelOffersTheDownloadWhenNoneIsInstalled()
        ' Nothing is installed in this test, so the panel reports "None Found" and offers the
        ' download.
        Using home As New frmHome()
            home.Show()
            home.btnDITAOTInstaller.PerformClick()
            Assert.Equal("Your current version is: None Found", home.lblCurrentDITAVersion.Text)
            Assert.True(home.btnDownloadDITAOT.Visible)
            Assert.True(home.lblNoDITAOTFound.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub UpdatePanelDownloadsTheNewSetupIntoTheChosenFolder()
        ' The slash in "9.9/9.9" becomes an underscore in the saved name, giving the
        ' "_9.9_9.9.exe" suffix checked below.
        Serve(ToolVersionFile, "9.9/9.9")
        Serve("Help/SelvoTix_Tools/RalleVan/release/setup.exe", "new setup")
        Using home As New frmHome()
            home.Show()
            home.StripStatusVersion.PerformClick()
            Assert.True(home.pnlDITAToolsUpdate.Visible)
            Assert.Equal("9.9/9.9", home.lblNewVersion.Text)
            Assert.True(home.btnUpdate.Visible)

            ' The folder dialog and the "OK" answer are only handled inside this Using block,
            ' which spans just the update click.
            Using New Dialogs(New Action(Of Form)(AddressOf ChooseFirstFolder), "OK")
                home.btnUpdate.PerformClick()
            End Using
            Dim setup = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "RalleVan_9.9_9.9.exe")
            Assert.Equal("new setup" & vbLf, File.ReadAllText(setup))
            Assert.Equal("Download complete!", home.lblDownloading.Text)
            Assert.True(home.btnOpenDlownloadLocation.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub UpdatePanelSaysSoWhenTheServerHasNoVersionFile()
        ' No version file is served, so exactly one box must appear, and its text must begin with
        ' the timeout message.
        Using home As New frmHome(), boxes As New Dialogs("OK")
            home.Show()
            home.StripStatusVersion.PerformClick()
            Assert.StartsWith("Timeout connecting to server.", boxes.Seen.Single())
        End Using
    End Sub

    <Fact>
    Public Sub HomeCheckForUpdatesRunsTheProgressThenCompares()
        Serve(ToolVersionFile, "9.9.9.9")
        Using home As New frmHome()
            home.Show()
            home.btnCheckForUpdate.PerformClick()
            ' The check reports progress, so the label is read only after the bar reaches 100 and
            ' the button is enabled again.
            Assert.True(Dialogs.WaitFor(Function() home.progbarCheckUpdate.Value = 100 AndAlso home.btnCheckForUpdate.Enabled))
            Assert.StartsWith("Ver 9.9.9.9", home.lblCheckingForUpdate.Text)

            ' With the program's own version served, the second check must report that the program
            ' is up to date.
            Serve(ToolVersionFile, ProgramVersion)
            home.btnCheckForUpdate.PerformClick()
            Assert.Equal("You are up to date!", home.lblCheckingForUpdate.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HomeCheckForUpdatesSaysSoWhenASecondCheckFails()
        Serve(ToolVersionFile, ProgramVersion)
        Using home As New frmHome(), boxes As New Dialogs("OK")
            home.Show()
            home.btnCheckForUpdate.PerformClick()
            Assert.True(Dialogs.WaitFor(Function() home.progbarCheckUpdate.Value = 100 AndAlso home.btnCheckForUpdate.Enabled))

            ' Removing the file makes the server answer 404. The error box must carry the status
            ' text, and the button must be enabled again afterwards.
            File.Delete(Path.Combine(Environment.GetEnvironmentVariable("DOCS_FOLDER"), ToolVersionFile))
            home.btnCheckForUpdate.PerformClick()
            Assert.Contains("(404) Not Found", boxes.Seen.Single())
            Assert.True(home.btnCheckForUpdate.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsCheckForNewVersionOpensTheUpdateWindow()
        Serve(ToolVersionFile, ProgramVersion)
        ' These are shared default instances. Closing them in Finally keeps a failed assertion
        ' from leaving them open for later tests.
        Dim forms = RalleVan.My.MyProject.Forms
        ' Any box raised while the settings window opens is answered with OK.
        Using New Dialogs("OK")
            forms.frmSettings.Show()
        End Using
        forms.frmSettings.btnCheckForNewVersion.PerformClick()
        Try
            Assert.True(forms.frmUpdate.Visible)
            ' The served version equals the program's, so the window hides Update and relabels the
            ' later button as Close.
            Assert.Equal("You currently have the latest version!", forms.frmUpdate.lblVersionAvailable.Text)
            Assert.Equal("Close", forms.frmUpdate.btnLater.Text)
            Assert.False(forms.frmUpdate.btnUpdate.Visible)
        Finally
            forms.frmUpdate.Close()
            forms.frmSettings.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UpdateWindowSavesTheSetupInTheChosenFolder()
        ' "2.0/RC1" turns into a name ending "_2.0_RC1.exe", with the slash replaced by an
        ' underscore.
        Serve(ToolVersionFile, "2.0/RC1")
        Serve("Help/SelvoTix_Tools/RalleVan/release/setup.exe", "new setup")
        Using update As New frmUpdate()
            update.Show()
            Using New Dialogs(New Action(Of Form)(AddressOf ChooseFirstFolder), "OK")
                update.btnUpdate.PerformClick()
            End Using
            Dim setup = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "RalleVan_2.0_RC1.exe")
            Assert.Equal("new setup" & vbLf, File.ReadAllText(setup))
            Assert.Equal("Download complete!", update.lblDownloading.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OlderWindowChecksTheDitaOtVersion()
        InstallDitaOt("2.4")
        Serve(DitaOtVersionFile, "2.5")
        Using older As New Form1()
            older.Show()
            ' In the older window this button opens the panel that shows the installed version.
            older.btnRevHistCreator.PerformClick()
            Assert.Equal("Your current version: 2.4", older.lblCurrentDITAVersion.Text)
            older.btnCheckforDITAOTUpdate.PerformClick()
            Assert.StartsWith("New version available!  2.5", older.txtNewDITAOTVersion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AddFilterListsTheServedProductsAndAudiences()
        Serve("Help/RalleVan/runtime_resources/products.txt", "ProductA" & vbLf & "ProductB")
        Serve("Help/RalleVan/runtime_resources/audience.txt", "admin" & vbLf & "user")
        ' Builds a handler for the filter dialog. It checks the named radio button, selects the
        ' item in the named list, and clicks btnAdd. A wrong control name returns Nothing and
        ' throws here.
        Dim pick = Function(radio As String, list As String, item As String) New Action(Of Form)(
            Sub(box)
                CType(box.Controls(radio), RadioButton).Checked = True
                CType(box.Controls(list), ListBox).SelectedItem = item
                CType(box.Controls("btnAdd"), Button).PerformClick()
            End Sub)
        Using home As New frmHome()
            home.Show()
            home.btnDITAVALCreator.PerformClick()
            Using New Dialogs(pick("rbIncludeProduct", "lbProduct", "ProductB"))
                home.btnAddFilter.PerformClick()
            End Using
            Using New Dialogs(pick("rbExcludeAudience", "lbAudience", "user"))
                home.btnAddFilter.PerformClick()
            End Using
            ' Each row becomes its first three cells joined by spaces, for example "include
            ' product ProductB".
            Dim rows = home.lvFilters.Items.Cast(Of ListViewItem)().Select(Function(row) String.Join(" ", row.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(cell) cell.Text).Take(3)))
            Assert.Equal({"include product ProductB", "exclude audience user"}, rows)
        End Using
    End Sub

    <Fact>
    Public Sub StartupCheckRunsWhenTheSettingIsOn()
        Serve(ToolVersionFile, "9.9.9.9")
        ' My.Settings is shared by every test in the process, so the setting is put back to "No"
        ' in Finally.
        RalleVan.My.MySettings.Default.OnStartup_CheckUpdates = "Yes"
        Try
            Using home As New frmHome()
                home.Show()
                ' No button is clicked, so the check must have run while the form was being shown.
                Assert.Equal("9.9.9.9", home.lblNewVersion.Text)
            End Using
        Finally
            RalleVan.My.MySettings.Default.OnStartup_CheckUpdates = "No"
        End Try
        Using home As New frmHome()
            home.Show()
            ' With the setting off, showing the form must not fetch the served version.
            Assert.NotEqual("9.9.9.9", home.lblNewVersion.Text)
        End Using
    End Sub

End Class

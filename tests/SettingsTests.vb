''' <summary>
''' Tests the Settings dialog, both opened directly and opened from the home window's Settings label
''' during a run through Main. Covered are restoring default locations, listing and deleting archive
''' zips, and options written to My.Settings or the registry. OpenSettings points ZipArchiveLocation
''' at the scratch folder before creating the dialog, so its archive list reads only that folder.
''' ClickOn uses reflection to raise Click on a control that has no PerformClick.
''' </summary>
Public Class SettingsTests

    ''' <summary>
    ''' Registry path of this program's sections, used to check that the whole Tips subkey is gone.
    ''' </summary>
    Private Const AppKey As String = "Software\VB and VBA Program Settings\SelvoTix DITA Tools"

    ''' <summary>Clicks a control that has no PerformClick, such as the Settings label.</summary>
    Private Sub ClickOn(target As Control)
        ' InvokeOnClick is a protected member of Control; called on the containing form with the
        ' target, it raises the target's Click. FindForm returns Nothing for a control that is not
        ' on a form, and the Invoke then throws.
        Dim invoke = GetType(Control).GetMethod("InvokeOnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        invoke.Invoke(target.FindForm(), {target, EventArgs.Empty})
    End Sub

    ''' <summary>Shows the Settings dialog with the archive location set to the given folder.</summary>
    Private Function OpenSettings(folder As String) As frmSettings
        RalleVan.My.MySettings.Default.ZipArchiveLocation = folder & "/"
        Dim settings As New frmSettings
        settings.Show()
        Return settings
    End Function

    <Fact>
    Public Sub LoadDefaultsShowAtHomeAndAreKeptForTheNextStart()
        Dim folder = Scratch.NewFolder()
        ' Both locations are cleared and saved, so the home boxes can only show the defaults if
        ' the Settings buttons put them there.
        RalleVan.My.MySettings.Default.DitavalsLocation = ""
        RalleVan.My.MySettings.Default.ContentLoadLocation = ""
        RalleVan.My.MySettings.Default.ZipArchiveLocation = folder & "/"
        RalleVan.My.MySettings.Default.Save()
        Dim ditavalBox As String = Nothing, contentBox As String = Nothing

        RunProgram("FormHome", Sub(opened)
                                   Dim home = CType(opened, frmHome)
                                   home.btnDITAVALCreator.PerformClick()
                                   ' The three default buttons are pressed and then Cancel; the
                                   ' values still persist afterwards, so each button saves on its
                                   ' own rather than on OK.
                                   Using New Dialogs(CType(Sub(box As Form)
                                                               Dim settings = CType(box, frmSettings)
                                                               settings.btnDefaultDitaval.PerformClick()
                                                               settings.btnDefaultConvLoc.PerformClick()
                                                               settings.btnDefaultZipLocation.PerformClick()
                                                               settings.btnCancel.PerformClick()
                                                           End Sub, Action(Of Form)))
                                       ClickOn(home.lblSettings)
                                   End Using
                                   ditavalBox = home.txtDitavalName.Text
                                   contentBox = home.txtLocationOfConvertFiles.Text
                               End Sub)

        ' The home window's boxes show the new defaults once Settings closes.
        Assert.Equal("C:\Ditavals\", ditavalBox)
        Assert.Equal("C:\ContentLoad", contentBox)
        ' Reload rereads the stored settings, proving the defaults were saved and not just held in
        ' memory.
        RalleVan.My.MySettings.Default.Reload()
        Assert.Equal("C:\Ditavals\", RalleVan.My.MySettings.Default.DitavalsLocation)
        Assert.Equal("C:\ContentLoad", RalleVan.My.MySettings.Default.ContentLoadLocation)
        ' Only the end of the archive default is checked, since its start depends on the machine.
        Assert.EndsWith("\DITA Tools Archives\", RalleVan.My.MySettings.Default.ZipArchiveLocation)
    End Sub

    <Fact>
    Public Sub ArchivesAreListedAndAllSentAway()
        Dim folder = Scratch.NewFolder()
        File.WriteAllText(Path.Combine(folder, "Guide_20260101-1200.zip"), "zip")
        File.WriteAllText(Path.Combine(folder, "Manual_20260101-1300.zip"), "zip")
        Dim settings = OpenSettings(folder)
        Try
            ' Sorted before comparing, so the order of the list does not matter.
            Assert.Equal({"Guide_20260101-1200.zip", "Manual_20260101-1300.zip"},
                         settings.lvArchives.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(n) n))

            settings.TabControl1.SelectedTab = settings.TabPage1
            settings.btnDeleteAllArchives.PerformClick()

            ' Deleting all archives must remove the zip files and empty the list.
            Assert.Empty(Directory.GetFiles(folder, "*.zip"))
            Assert.Empty(settings.lvArchives.Items)
        Finally
            settings.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CheckUpdatesOnStartupShowsTheSavedSettingAndUntickingTurnsItOff()
        ' Set before the dialog is created, so loading reads "Yes".
        RalleVan.My.MySettings.Default.OnStartup_CheckUpdates = "Yes"
        Dim settings = OpenSettings(Scratch.NewFolder())
        Try
            Assert.True(settings.cbCheckUpdatesOnStartup.Checked)
            settings.cbCheckUpdatesOnStartup.Checked = False
            ' Unticking writes "No" immediately, without OK.
            Assert.Equal("No", RalleVan.My.MySettings.Default.OnStartup_CheckUpdates)
        Finally
            settings.Close()
        End Try
    End Sub

    <Fact>
    Public Sub VersionOneIsTheStartupFormForTheNextStart()
        Dim settings = OpenSettings(Scratch.NewFolder())
        Try
            settings.rbVersion1.Checked = True
            ' Choosing version one saves "Form1", which Main reads as the startup window.
            Assert.Equal("Form1", GetSetting("SelvoTix DITA Tools", "Startup", "StartupForm", ""))
        Finally
            settings.Close()
            ' Restores the home window as the startup form so later tests start on it.
            SaveSetting("SelvoTix DITA Tools", "Startup", "StartupForm", "FormHome")
        End Try
    End Sub

    <Fact>
    Public Sub DeleteSettingRemovesTheWholeSectionAndIgnoresWhatIsMissing()
        Dim settings = OpenSettings(Scratch.NewFolder())
        Try
            settings.cbShowTipsonStartup.Checked = True
            ' A second value in Tips shows that unticking removes the whole section, not just
            ' Startup.
            SaveSetting("SelvoTix DITA Tools", "Tips", "Other", "x")
            settings.cbShowTipsonStartup.Checked = False
            Assert.Null(Registry.CurrentUser.OpenSubKey(AppKey & "\Tips"))

            ' A missing section and a missing value must both be ignored; the test fails if either
            ' call throws.
            RalleVan.Module1.DeleteSetting("SelvoTix DITA Tools", "Tips")
            RalleVan.Module1.DeleteSetting("SelvoTix DITA Tools", "Tips", "Startup")
        Finally
            settings.Close()
        End Try
    End Sub

End Class

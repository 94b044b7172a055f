''' <summary>
''' Exercises the Publishing Assistant panel of frmHome. Profiles are added, edited and deleted in a
''' ListView and kept in profiles.txt under the user app-data folder, and Publish archives a target
''' folder into a zip before making it hold the source. OpenPubAssist deletes that file, shows the
''' panel through its hidden button, and puts a UiThreadWorker with progress reporting on in
''' BackgroundWorker3. Publish answers each box with Yes or OK and then waits until that worker is
''' no longer busy. Every test closes its window in Finally.
''' </summary>
Public Class PubAssistTests

    ''' <summary>Shows a home window, started with no profiles saved, on the Pub Assist panel.</summary>
    Private Function OpenPubAssist() As frmHome
        ' The file is deleted before frmHome is created, because the window reads saved profiles
        ' at start, as the restart test shows.
        File.Delete(ProfilesFile())
        Dim home As New frmHome
        home.Show()
        ' The designer hides every way in; its handler is what is tested.
        home.btnPublishingAssistant.Visible = True
        home.btnPublishingAssistant.PerformClick()
        ' The worker is replaced after the panel is shown and before any Publish click; the tests
        ' poll its IsBusy.
        home.BackgroundWorker3 = New UiThreadWorker With {.WorkerReportsProgress = True}
        Return home
    End Function

    Private Function ProfilesFile() As String
        ' Application.UserAppDataPath is the same for every window of the run, so a restarted home
        ' window reads what the first one wrote.
        Return Path.Combine(Application.UserAppDataPath, "profiles.txt")
    End Function

    ''' <summary>
    ''' Fields in order: name, source, staging, production; fewer than four throw
    ''' IndexOutOfRangeException. btnAddEditProfile saves both new and edited profiles.
    ''' </summary>
    Private Sub AddProfile(home As frmHome, ParamArray fields() As String)
        home.btnAddProfile1.PerformClick()
        home.txtProfileName.Text = fields(0)
        home.txtProfileSource.Text = fields(1)
        home.txtProfileStagingLoc.Text = fields(2)
        home.txtProfilePubLoc.Text = fields(3)
        home.btnAddEditProfile.PerformClick()
    End Sub

    Private Sub SelectProfile(home As frmHome, index As Integer)
        ' Focused and Selected are set together, so whichever the window reads points at the same
        ' row.
        home.lstProfiles.Items(index).Focused = True
        home.lstProfiles.Items(index).Selected = True
    End Sub

    Private Function Rows(list As ListView) As String()
        ' The first subitem of a ListViewItem is its own text, so each row becomes, for example,
        ' "Guide|/src|/stage|/prod".
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToArray()
    End Function

    <Fact>
    Public Sub ProfilesAddedUpdatedAndDeletedAreReadBackAtStart()
        Scratch.NewFolder()
        Dim home = OpenPubAssist()
        Try
            ' Trace: three profiles are added, Manual (index 1) gets a new production path, and
            ' Zeta (index 2) is deleted, leaving two rows.
            AddProfile(home, "Guide", "/src", "/stage", "/prod")
            AddProfile(home, "Manual", "/src2", "/stage2", "/prod2")
            AddProfile(home, "Zeta", "/src3", "/stage3", "/prod3")
            SelectProfile(home, 1)
            home.btnProfileUpdate1.PerformClick()
            home.txtProfilePubLoc.Text = "/prod2new"
            home.btnAddEditProfile.PerformClick()
            SelectProfile(home, 2)
            home.btnDelSelProfile.PerformClick()
        Finally
            home.Close()
        End Try

        ' A fresh window must rebuild the list from the file alone, so the edit and the delete
        ' must already have been saved.
        Dim restarted As New frmHome
        restarted.Show()
        Try
            Assert.Equal({"Guide|/src|/stage|/prod", "Manual|/src2|/stage2|/prod2new"}, Rows(restarted.lstProfiles))
        Finally
            restarted.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EachEmptyFieldIsRefused()
        Scratch.NewFolder()
        Dim home = OpenPubAssist()
        Try
            ' One OK for each refusal. The fields are checked name, source, staging, production,
            ' and each call leaves only the next one empty.
            Using d As New Dialogs("OK", "OK", "OK", "OK")
                AddProfile(home, "", "", "", "")
                AddProfile(home, "Guide", "", "", "")
                AddProfile(home, "Guide", "/src", "", "")
                AddProfile(home, "Guide", "/src", "/stage", "")
                Assert.Equal({"You must provide a name for the Profile.",
                              "You must provide a Source location for the Profile.",
                              "You must provide a Staging location for the Profile.",
                              "You must provide a Production location for the Profile."}, d.Seen)
            End Using
            Assert.Empty(home.lstProfiles.Items)
            ' A refused add must not create the profiles file.
            Assert.False(File.Exists(ProfilesFile()))
        Finally
            home.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DeleteAllAsksAndKeepsTheColumnsForNewProfiles()
        Scratch.NewFolder()
        Dim home = OpenPubAssist()
        Try
            AddProfile(home, "Guide", "/src", "/stage", "/prod")
            ' Answering No must leave the profile in place.
            Using New Dialogs("No")
                home.btnDeleteAllProfiles.PerformClick()
            End Using
            Assert.Single(home.lstProfiles.Items)

            Using New Dialogs("Yes")
                home.btnDeleteAllProfiles.PerformClick()
            End Using
            Assert.Empty(home.lstProfiles.Items)
            ' After Yes, the file still exists but is empty.
            Assert.Equal("", File.ReadAllText(ProfilesFile()))

            AddProfile(home, "Manual", "/src2", "/stage2", "/prod2")
            ' Delete All must keep the four column headers, so a new profile still shows all its
            ' fields.
            Assert.Equal(4, home.lstProfiles.Columns.Count)
            Assert.Equal({"Manual|/src2|/stage2|/prod2"}, Rows(home.lstProfiles))
        Finally
            home.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Presses Publish and waits for the worker to finish; returns the boxes shown, each answered
    ''' Yes where it asks, else OK. One more box than expected is answered too, so that a wrong
    ''' extra box is seen rather than left open.
    ''' </summary>
    Private Function Publish(home As frmHome) As List(Of String)
        ' The & is stripped because a mnemonic can make a caption read "&Yes"; First throws if the
        ' box has neither Yes nor OK.
        Dim answer As New Action(Of Form)(Sub(box) Dialogs.Buttons(box).First(Function(b) b.Text.Replace("&", "") = "Yes" OrElse b.Text.Replace("&", "") = "OK").PerformClick())
        ' Three answers cover the most boxes any Publish test expects, which is two, plus one.
        Using d As New Dialogs(answer, answer, answer)
            home.btnProfileGo.PerformClick()
            ' WaitFor must report that the worker finished; Seen is read only after that.
            Assert.True(Dialogs.WaitFor(Function() Not home.BackgroundWorker3.IsBusy))
            Return d.Seen
        End Using
    End Function

    ''' <summary>Opens Pub Assist with a profile Guide selected and Staging ticked.</summary>
    Private Function OpenGuideForStaging(folder As String, source As String, staging As String) As frmHome
        ' The trailing "/" keeps the stored location ending in a separator; the tests then look
        ' for the zip under folder/archives.
        RalleVan.My.MySettings.Default.ZipArchiveLocation = Path.Combine(folder, "archives") & "/"
        Dim home = OpenPubAssist()
        AddProfile(home, "Guide", source, staging, Path.Combine(folder, "prod"))
        SelectProfile(home, 0)
        ' Only Staging is ticked, so the production path is never written to.
        home.chkStaging.Checked = True
        Return home
    End Function

    <Fact>
    Public Sub PublishArchivesTheTargetThenMakesItHoldExactlyTheSource()
        Dim folder = Scratch.NewFolder()
        Dim source = Path.Combine(folder, "src")
        Dim staging = Path.Combine(folder, "staging")
        Directory.CreateDirectory(Path.Combine(source, "images"))
        File.WriteAllText(Path.Combine(source, "a.html"), "new")
        File.WriteAllText(Path.Combine(source, "images", "p.png"), "img")
        ' The staging target holds old files, including one in a subfolder, which must end up in
        ' the zip and disappear from staging.
        Directory.CreateDirectory(Path.Combine(staging, "old"))
        File.WriteAllText(Path.Combine(staging, "old.html"), "old")
        File.WriteAllText(Path.Combine(staging, "old", "x.txt"), "old")
        Dim home = OpenGuideForStaging(folder, source, staging)
        Try
            Dim seen = Publish(home)

            Assert.Equal({"Guide has been successfully published to: " & vbCrLf & staging & "!"}, seen)
            ' Exactly one archive named after the profile must exist.
            Dim zip = Assert.Single(Directory.GetFiles(Path.Combine(folder, "archives"), "Guide_*.zip"))
            Using archive = Compression.ZipFile.OpenRead(zip)
                ' Backslashes are turned into slashes so the entry names compare the same on any
                ' platform.
                Assert.Equal({"old.html", "old/x.txt"}, archive.Entries.Select(Function(en) en.FullName.Replace("\", "/")).OrderBy(Function(n) n))
            End Using
            ' Substring strips the staging path and its separator, leaving relative names; staging
            ' must now hold exactly the source tree.
            Assert.Equal({"a.html", "images/p.png"}, Directory.GetFiles(staging, "*", SearchOption.AllDirectories).Select(Function(f) f.Substring(staging.Length + 1)).OrderBy(Function(n) n))
        Finally
            home.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PublishAsksOnlyForAMissingTargetAndKeepsATargetItCannotArchive()
        Dim folder = Scratch.NewFolder()
        Dim source = Path.Combine(folder, "src")
        Dim staging = Path.Combine(folder, "staging")
        Directory.CreateDirectory(source)
        File.WriteAllText(Path.Combine(source, "a.html"), "new")
        Dim home = OpenGuideForStaging(folder, source, staging)
        Try
            Dim seen = Publish(home)
            Assert.Equal(2, seen.Count)
            ' The missing target gives one question, answered Yes, and the run then goes on to
            ' publish.
            Assert.StartsWith("Your selected output folder (" & staging & ") could not be located", seen(0))
            Assert.StartsWith("Guide has been successfully published", seen(1))
            Assert.True(File.Exists(Path.Combine(staging, "a.html")))

            ' An archive of this minute's name is already there, so the target cannot be archived.
            File.WriteAllText(Path.Combine(staging, "kept.html"), "kept")
            ' Empty zips are written for this minute and the next, so the name the run picks is
            ' taken even if the minute changes between the two steps.
            For Each stamp In {DateTime.Now, DateTime.Now.AddMinutes(1)}
                File.WriteAllText(Path.Combine(folder, "archives", "Guide_" & stamp.ToString("yyyyMMdd-HHmm") & ".zip"), "")
            Next
            seen = Publish(home)
            ' A single box beginning "57: " appears and no success box follows.
            Assert.StartsWith("57: ", Assert.Single(seen))
            ' The target that could not be archived is left as it was.
            Assert.True(File.Exists(Path.Combine(staging, "kept.html")))
        Finally
            home.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PublishWithoutProfileOrTargetIsRefusedWithoutSuccessMessage()
        Scratch.NewFolder()
        Dim home = OpenPubAssist()
        Try
            AddProfile(home, "Guide", "/src", "/stage", "/prod")
            home.chkStaging.Checked = True
            ' A profile exists but none is selected.
            Assert.Equal({"You must select a profile."}, Publish(home))

            SelectProfile(home, 0)
            home.chkStaging.Checked = False
            ' A profile is selected but no target is ticked.
            Assert.Equal({"You must select to publish to Staging or Production."}, Publish(home))
        Finally
            home.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PublishPressedAgainWhileBusyIsIgnored()
        Dim home = OpenGuideForStaging(Scratch.NewFolder(), "/src", "/stage")
        ' Unticking Staging makes the run stop at the "must select" box, while the worker is still
        ' busy.
        home.chkStaging.Checked = False
        Try
            Dim failure As Exception = Nothing
            ' The worker is busy while its box is open; Publish is clicked again before OK (the
            ' click is raised, as mono disables the window while any box is open).
            Dim pressAgain As New Action(Of Form)(Sub(box)
                                                      Try
                                                          ' Exceptions are caught here because this runs
                                                          ' inside the box handler; they are checked after the
                                                          ' wait.
                                                          Raise(home.btnProfileGo, "OnClick", EventArgs.Empty)
                                                      Catch ex As Exception
                                                          failure = ex
                                                      End Try
                                                      Dialogs.Buttons(box).First().PerformClick()
                                                  End Sub)
            ' The extra "OK" is there for a second box; Seen must still hold only one, proving the
            ' second press started nothing.
            Using d As New Dialogs(pressAgain, "OK")
                home.btnProfileGo.PerformClick()
                Assert.True(Dialogs.WaitFor(Function() Not home.BackgroundWorker3.IsBusy))
                Assert.Equal({"You must select to publish to Staging or Production."}, d.Seen)
            End Using
            ' The second press must not have thrown.
            Assert.Null(failure)
        Finally
            home.Close()
        End Try
    End Sub

End Class

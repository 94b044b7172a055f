''' <summary>
''' Content Prep conversion in frmHome and Form1, and the rules the conversion rests on.
''' </summary>
Public Class ContentPrepTests

    ''' <summary>
    ''' This prolog is put in front of only some of the made files, so the rewrite is seen both with
    ''' and without one. ContentAndDitamapRewritesDropTheFolderPaths expects its DOCTYPE to turn
    ''' into the concept one.
    ''' </summary>
    Private Const Header As String = "<?xml version=""1.0""?>" & vbLf &
        "<!DOCTYPE topic PUBLIC ""-//OASIS//DTD DITA Topic//EN"" ""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd"">" & vbLf

    ''' <summary>
    ''' A content folder with the seven subfolders (less those named), links of every kind, the
    ''' generic ids, a topic named like a concept, a read-only reference and a map: 9 files.
    ''' </summary>
    Private Shared Function MakeContent(ParamArray leftOut() As String) As String
        ' The content folder sits inside a fresh scratch folder, so
        ' ExtensionsReadOnlyAndGenericIds can rename it to content.dita without clashing.
        Dim root = Path.Combine(Scratch.NewFolder(), "content")
        ' Both concepts and topics hold an overview.dita, so moving topics into concepts has to
        ' produce overview_dup. Each topic carries the same generic id conceptId, and the task,
        ' reference and conref files have no prolog. With nothing left out this is 9 files, 2 of
        ' them topics.
        Dim files As New Dictionary(Of String, String) From {
            {"concepts/intro.dita", Header & "<topic id=""conceptId""><title>Intro</title><body>" &
                "<xref href=""../concepts/overview.dita""/><xref href=""../topics/general.dita""/>" &
                "<xref href=""../tasks/install.dita#taskId""/><xref href=""../references/params.dita""/>" &
                "<p conref=""../conrefs/shared.dita#shared/warn""/><image href=""../images/fig.png""/></body></topic>"},
            {"concepts/overview.dita", Header & "<topic id=""conceptId""><title>Concept overview</title><body/></topic>"},
            {"topics/overview.dita", Header & "<topic id=""conceptId""><title>Topic overview</title><body/></topic>"},
            {"topics/general.dita", Header & "<topic id=""conceptId""><title>General</title><body/></topic>"},
            {"tasks/install.dita", "<task id=""taskId""><taskbody><xref href=""../concepts/intro.dita""/></taskbody></task>"},
            {"references/params.dita", "<reference id=""referenceId""><refbody/></reference>"},
            {"conrefs/shared.dita", "<topic id=""shared""><body><p id=""warn"">conceptId</p></body></topic>"},
            {"images/fig.png", "PNG"},
            {"maps/guide.ditamap", "<map><topicref href=""../concepts/intro.dita""/><topicref href=""../topics/general.dita""/>" &
                "<topicref href=""../tasks/install.dita""/><topicref href=""../references/params.dita""/></map>"}}
        For Each entry In files
            ' Left-out names are matched against the first path segment. MakeContent with topics
            ' and images drops topics/overview, topics/general and images/fig.png, which leaves
            ' the 6 files the Go button test counts.
            If leftOut.Contains(entry.Key.Split("/"c)(0)) Then Continue For
            Dim file = Path.Combine(root, entry.Key)
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            IO.File.WriteAllText(file, entry.Value)
        Next
        ' The reference is made read-only only when its folder was written; the conversion tests
        ' then check that the flag is gone.
        If IO.File.Exists(Path.Combine(root, "references/params.dita")) Then
            IO.File.SetAttributes(Path.Combine(root, "references/params.dita"), FileAttributes.ReadOnly)
        End If
        Return root
    End Function

    ''' <summary>
    ''' Gives bare file names with subfolders left out, sorted so that the array asserts do not
    ''' depend on the order in which the file system lists them.
    ''' </summary>
    Private Shared Function Names(folder As String) As String()
        Return Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray()
    End Function

    ''' <summary>
    ''' Callers name the file relative to root with whatever extension it has by then, so after
    ''' RemoveXmlExtensions a path such as concepts/intro has none.
    ''' </summary>
    Private Shared Function Text(root As String, file As String) As String
        Return IO.File.ReadAllText(Path.Combine(root, file))
    End Function

    ''' <summary>Answers the completion dialog, keeping its count line; presses any other box's first button.</summary>
    Private Shared Function Completion(prepared As List(Of String)) As Action(Of Form)
        ' Builds a step for Dialogs, which hands the open modal form to it. The completion box's
        ' count line is recorded before OK closes the box, so a test can wait until prepared
        ' fills. Any other box gets the first button found by a depth-first walk of its controls.
        Return Sub(box)
                   Dim done = TryCast(box, dlgConversionComplete)
                   If done Is Nothing Then
                       Dialogs.Buttons(box).First().PerformClick()
                   Else
                       prepared.Add(done.lblFilesPrepared.Text)
                       done.OK_Button.PerformClick()
                   End If
               End Sub
    End Function

    ''' <summary>
    ''' This is the full run through the Begin button. The count box answered with OK must show
    ''' Topics = 2 and Total Files = 9, and the completion box must be the only other box answered.
    ''' </summary>
    <Fact>
    Public Sub ConvertPreparesTheFolderAndReportsTheCount()
        Dim root = MakeContent()
        Dim prepared As New List(Of String)
        Using home As New frmHome
            home.Show()
            home.btnContentConvert.PerformClick()
            home.txtLocationOfConvertFiles.Text = root
            home.BackgroundWorker1 = New UiThreadWorker()
            Using d As New Dialogs("OK", Completion(prepared), Completion(prepared))
                home.btnBeginConversion.PerformClick()
                ' WaitFor gives up after ten seconds and returns the condition's last value, so a
                ' completion box that never comes fails here instead of hanging.
                Assert.True(Dialogs.WaitFor(Function() prepared.Count > 0))
                Assert.Contains("Topics = 2" & vbCrLf & "___________________________" & vbCrLf & "Total Files = 9", d.Seen(0))
                Assert.Equal(2, d.Seen.Count)
            End Using
            Assert.Equal({"Number of files prepared: 9"}, prepared)
            Assert.True(home.btnBeginConversion.Enabled)
        End Using
        ' Topics have been merged into concepts and their extensions dropped; overview_dup holds
        ' the topic whose name was already taken.
        Assert.Equal({"general", "intro", "overview", "overview_dup"}, Names(root & "/concepts"))
        Assert.False(Directory.Exists(root & "/topics"))
        Assert.Equal({"install"}, Names(root & "/tasks"))
        ' The link from intro to overview lost its ../concepts/ prefix and gained a type from the
        ' folder it pointed into.
        Assert.Contains("<xref type=""concept"" href=""overview.xml""/>", Text(root, "concepts/intro"))
        ' general came from topics. Its root became concept, body became conbody, and its generic
        ' id was replaced by its file name.
        Assert.Contains("<concept id=""general""><title>General</title><conbody/></concept>", Text(root, "concepts/general"))
        ' In the map, the link to the moved topic is typed concept.
        Assert.Contains("<topicref type=""concept"" href=""general.xml""/>", Text(root, "maps/guide.ditamap"))
        ' The read-only flag set by MakeContent must be cleared; by now the file is named params,
        ' with no extension.
        Assert.Equal(0, IO.File.GetAttributes(root & "/references/params") And FileAttributes.ReadOnly)
    End Sub

    ''' <summary>
    ''' Topics and images are left out, so the count box reads Images = 0 and Total Files = 6.
    ''' Pressing Cancel there must stop once the missing folders are made.
    ''' </summary>
    <Fact>
    Public Sub GoButtonCancelledInTheCountBoxOnlyCreatesTheMissingFolders()
        Dim root = MakeContent("topics", "images")
        Using home As New frmHome
            home.Show()
            home.btnContentConvert.PerformClick()
            home.txtLocationOfConvertFiles.Text = root
            ' Every panel handler hides the Go button and nothing shows it, so the test does.
            home.btnGoContentPrep.Visible = True
            Using d As New Dialogs("Cancel")
                home.btnGoContentPrep.PerformClick()
                Assert.Contains("Images = 0", d.Seen.Single())
                Assert.Contains("Total Files = 6", d.Seen.Single())
            End Using
            ' Cancel must leave the background worker unstarted and the Begin button enabled.
            Assert.False(home.BackgroundWorker1.IsBusy)
            Assert.True(home.btnBeginConversion.Enabled)
        End Using
        ' The two left-out folders now exist but are empty, and concepts still has its .dita
        ' files, so nothing was converted.
        Assert.Empty(Directory.GetFiles(root & "/topics"))
        Assert.Empty(Directory.GetFiles(root & "/images"))
        Assert.Equal({"intro.dita", "overview.dita"}, Names(root & "/concepts"))
    End Sub

    <Fact>
    Public Sub ASubfolderThatCannotBeMadeIsRefusedUntilItCan()
        Dim root = MakeContent("images")
        ' A plain file named images blocks the creation of that subfolder.
        IO.File.WriteAllText(root & "/images", "")
        Dim prepared As New List(Of String)
        Using home As New frmHome
            home.BackgroundWorker1 = New UiThreadWorker()
            home.Show()
            home.btnContentConvert.PerformClick()
            home.txtLocationOfConvertFiles.Text = root
            Using d As New Dialogs("OK")
                home.btnBeginConversion.PerformClick()
                ' The refusal is the only box answered, and it comes before any renaming, as the
                ' concepts check after it shows.
                Assert.StartsWith("The expected files or folders were not found in: " & root, d.Seen.Single())
            End Using
            Assert.True(home.btnBeginConversion.Enabled)
            Assert.Equal({"intro.dita", "overview.dita"}, Names(root & "/concepts"))
            ' Once the blocking file is gone, the same form converts on a second click: 8 files,
            ' since fig.png was never made.
            IO.File.Delete(root & "/images")
            Using d As New Dialogs("OK", Completion(prepared))
                home.btnBeginConversion.PerformClick()
                Assert.True(Dialogs.WaitFor(Function() prepared.Count > 0))
            End Using
        End Using
        Assert.Equal({"Number of files prepared: 8"}, prepared)
    End Sub

    ''' <summary>
    ''' Form1 is run through the same steps as frmHome and must give the same count and concept
    ''' folder.
    ''' </summary>
    <Fact>
    Public Sub Form1ConvertsWithItsOwnCopyOfThePipeline()
        Dim root = MakeContent()
        Dim prepared As New List(Of String)
        Using older As New Form1
            older.Show()
            older.btnContentConverter.PerformClick()
            older.txtLocationOfConvertFiles.Text = root
            older.BackgroundWorker1 = New UiThreadWorker()
            Using d As New Dialogs("OK", Completion(prepared), Completion(prepared))
                older.btnBeginConversion.PerformClick()
                Assert.True(Dialogs.WaitFor(Function() prepared.Count > 0))
                Assert.Contains("Total Files = 9", d.Seen(0))
                Assert.Equal(2, d.Seen.Count)
            End Using
        End Using
        Assert.Equal({"Number of files prepared: 9"}, prepared)
        Assert.Equal({"general", "intro", "overview", "overview_dup"}, Names(root & "/concepts"))
        Assert.Contains("<xref type=""concept"" href=""overview.xml""/>", Text(root, "concepts/intro"))
        Assert.Contains("<concept id=""general""><title>General</title><conbody/></concept>", Text(root, "concepts/general"))
        ' Unlike frmHome, whose map link to the moved general is typed concept, Form1 types it
        ' topic.
        Assert.Contains("<topicref type=""topic"" href=""general.xml""/>", Text(root, "maps/guide.ditamap"))
    End Sub

    ''' <summary>
    ''' Only three steps of Form1 run here, with no topic move and no id replacement, so
    ''' topics/general.xml stays in its folder with its generic id.
    ''' </summary>
    <Fact>
    Public Sub Form1RewritesEveryFolderAsWholeConceptsAndKeepsMapLinks()
        Dim root = MakeContent()
        ' A topic-rooted file in references and another in tasks must both come out as concepts,
        ' so the root element decides, not the folder.
        IO.File.WriteAllText(Path.Combine(root, "references/limits.dita"), Header & "<topic id=""referenceId""><title>Limits</title><body><p>8</p></body></topic>")
        IO.File.WriteAllText(Path.Combine(root, "tasks/setup.dita"), Header & "<topic id=""taskId""><title>Setup</title><body><p>Run</p></body></topic>")
        ' A link that leads outside the content folder keeps its path; only its extension changes.
        IO.File.WriteAllText(Path.Combine(root, "concepts/links.dita"), "<topic id=""links""><body><xref href=""../../library/topics/glossary.dita""/></body></topic>")
        ' A map that points at another map keeps its topicref untouched.
        IO.File.WriteAllText(Path.Combine(root, "maps/all.ditamap"), "<map><topicref href=""guide.ditamap"" format=""ditamap""/></map>")
        Using older As New Form1
            older.txtLocationOfConvertFiles.Text = root
            older.ChangeFileExtensions()
            older.ProcessContentFiles()
            older.ProcessDitamaps()
        End Using
        Assert.Contains("<concept id=""conceptId""><title>General</title><conbody/></concept>", Text(root, "topics/general.xml"))
        Dim limits = Text(root, "references/limits.xml")
        Assert.Contains("<!DOCTYPE concept PUBLIC ""-//OASIS//DTD DITA Topic//EN"" concept.dtd>", limits)
        Assert.Contains("<concept id=""referenceId""><title>Limits</title><conbody><p>8</p></conbody></concept>", limits)
        Assert.Contains("<concept id=""taskId""><title>Setup</title><conbody><p>Run</p></conbody></concept>", Text(root, "tasks/setup.xml"))
        Assert.Contains("<xref href=""../../library/topics/glossary.xml""/>", Text(root, "concepts/links.xml"))
        Assert.Contains("<topicref href=""guide.ditamap"" format=""ditamap""/>", Text(root, "maps/all.ditamap"))
    End Sub

    <Fact>
    Public Sub Form1StopsWhenTheFolderCheckFails()
        Dim root = MakeContent()
        Using older As New Form1
            older.Show()
            older.btnContentConverter.PerformClick()
            ' A file where the folder should be: its subfolders can be neither listed nor created.
            older.txtLocationOfConvertFiles.Text = Path.Combine(root, "maps/guide.ditamap")
            older.BackgroundWorker1 = New UiThreadWorker()
            ' Three OK steps are offered, yet Seen.Single requires that only one box was answered;
            ' its text must begin with the given prefix.
            Using d As New Dialogs("OK", "OK", "OK")
                older.btnBeginConversion.PerformClick()
                Assert.True(Dialogs.WaitFor(Function() Not older.BackgroundWorker1.IsBusy))
                Assert.StartsWith("57: ", d.Seen.Single())
            End Using
            Assert.True(older.btnBeginConversion.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptyLocationIsRefusedWithoutTheCompletionDialog()
        Dim root = MakeContent()
        Const Refusal As String = "You must select the location of the files to convert."
        Using home As New frmHome
            home.Show()
            home.btnContentConvert.PerformClick()
            home.txtLocationOfConvertFiles.Text = ""
            home.BackgroundWorker1 = New UiThreadWorker()
            ' The second OK would answer a completion box if one followed the refusal; Seen
            ' holding the refusal alone shows that none did.
            Using d As New Dialogs("OK", "OK")
                home.btnBeginConversion.PerformClick()
                Assert.True(Dialogs.WaitFor(Function() d.Seen.Count > 0 AndAlso Not home.BackgroundWorker1.IsBusy))
                ' A last pass of messages lets the Dialogs timer answer any box still pending
                ' before Seen is checked.
                Application.DoEvents()
                Assert.Equal({Refusal}, d.Seen)
            End Using
            ' The refused location is replaced by the prompt text, and the Begin button is enabled
            ' again.
            Assert.Equal("Select the location of the files to convert.  -->", home.txtLocationOfConvertFiles.Text)
            Assert.True(home.btnBeginConversion.Enabled)
        End Using
        ' Form1's own box emptied, then the first action: the module of shared values is set up
        ' again, as when it is first touched.
        Using older = RalleVan.My.MyProject.Forms.Form1
            older.Show()
            older.btnContentConverter.PerformClick()
            older.txtLocationOfConvertFiles.Text = ""
            GetType(GlobalVariables).TypeInitializer.Invoke(Nothing, Nothing)
            older.BackgroundWorker1 = New UiThreadWorker()
            Using d As New Dialogs("OK", "OK")
                older.btnBeginConversion.PerformClick()
                Assert.True(Dialogs.WaitFor(Function() d.Seen.Count > 0 AndAlso Not older.BackgroundWorker1.IsBusy))
                Application.DoEvents()
                Assert.Equal({Refusal}, d.Seen)
            End Using
            Dim prepared As New List(Of String)
            ' After the refusal, the same Form1 instance must still run a full conversion of 9
            ' files.
            older.txtLocationOfConvertFiles.Text = root
            Using d As New Dialogs("OK", Completion(prepared))
                older.btnBeginConversion.PerformClick()
                Assert.True(Dialogs.WaitFor(Function() prepared.Count > 0))
            End Using
            Assert.Equal({"Number of files prepared: 9"}, prepared)
        End Using
    End Sub

    <Fact>
    Public Sub ExtensionsReadOnlyAndGenericIds()
        Dim root = MakeContent()
        ' A location whose folder name holds the extension.
        Directory.Move(root, root & ".dita")
        ' root is moved first and only then renamed in the variable, so each later path uses the
        ' .dita folder.
        root &= ".dita"
        Using home As New frmHome
            home.txtLocationOfConvertFiles.Text = root
            ' ChangeFileExtensions must open no box; any box would use up the one OK step and be
            ' recorded in Seen.
            Using d As New Dialogs("OK")
                home.ChangeFileExtensions()
                Assert.Empty(d.Seen)
            End Using
            ' Only .dita files become .xml. The .ditamap and the image keep their names, and the
            ' .dita in the folder name is left alone.
            Assert.Equal({"general.xml", "overview.xml"}, Names(root & "/topics"))
            Assert.Equal({"shared.xml"}, Names(root & "/conrefs"))
            Assert.Equal({"guide.ditamap"}, Names(root & "/maps"))
            Assert.Equal({"fig.png"}, Names(root & "/images"))
            home.RemoveReadOnlyStatus()
            Assert.Equal(0, IO.File.GetAttributes(root & "/references/params.xml") And FileAttributes.ReadOnly)
            ' ReplaceGenericTopicId puts each file's name in place of its generic id, for topic,
            ' task and reference roots alike.
            home.ReplaceGenericTopicId()
        End Using
        Assert.Contains("<topic id=""intro"">", Text(root, "concepts/intro.xml"))
        Assert.Contains("<task id=""install"">", Text(root, "tasks/install.xml"))
        Assert.Contains("<reference id=""params"">", Text(root, "references/params.xml"))
        Assert.Contains("<topic id=""general"">", Text(root, "topics/general.xml"))
        ' The replacement also reaches text: the p in shared.xml held conceptId and now reads
        ' shared.
        Assert.Contains("<p id=""warn"">shared</p>", Text(root, "conrefs/shared.xml"))
    End Sub

    ''' <summary>
    ''' Only the extension change, the content rewrite and the map rewrite run, so topics stay in
    ''' their own folder.
    ''' </summary>
    <Fact>
    Public Sub ContentAndDitamapRewritesDropTheFolderPaths()
        Dim root = MakeContent()
        ' A reference whose root is a topic, a link into another folder's topics, a map of maps
        ' with a filter.
        IO.File.WriteAllText(root & "/references/note.dita", Header & "<topic id=""note""><title>Note</title><body/></topic>")
        IO.File.WriteAllText(root & "/concepts/links.dita", "<topic id=""links""><body><xref href=""../../library/topics/glossary.dita""/></body></topic>")
        IO.File.WriteAllText(root & "/maps/set.ditamap", "<map><topicref href=""guide.ditamap"" format=""ditamap""/><ditavalref href=""filter.ditaval""/></map>")
        Using home As New frmHome
            home.txtLocationOfConvertFiles.Text = root
            home.ChangeFileExtensions()
            home.ProcessContentFiles()
            Using d As New Dialogs("OK")
                home.ProcessDitamaps()
                Assert.Empty(d.Seen)
            End Using
        End Using
        ' In intro, each href lost its ../folder/ prefix and .dita became .xml, with fragments
        ' kept. The xrefs gained a type from the target's folder, while conref and image got none.
        Dim intro = Text(root, "concepts/intro.xml")
        Assert.Contains("<!DOCTYPE concept PUBLIC ""-//OASIS//DTD DITA Topic//EN"" concept.dtd>", intro)
        Assert.Contains("<concept id=""conceptId""><title>Intro</title><conbody>", intro)
        Assert.Contains("<xref type=""concept"" href=""overview.xml""/><xref type=""topic"" href=""general.xml""/>" &
                        "<xref type=""task"" href=""install.xml#taskId""/><xref type=""reference"" href=""params.xml""/>" &
                        "<p conref=""shared.xml#shared/warn""/><image href=""fig.png""/></conbody></concept>", intro)
        Assert.Contains("<taskbody><xref type=""concept"" href=""intro.xml""/></taskbody>", Text(root, "tasks/install.xml"))
        ' In the map, the link into topics is typed concept, unlike the xref in intro, which is
        ' typed topic.
        Assert.Contains("<map><topicref type=""concept"" href=""intro.xml""/><topicref type=""concept"" href=""general.xml""/>" &
                        "<topicref type=""task"" href=""install.xml""/><topicref type=""reference"" href=""params.xml""/></map>",
                        Text(root, "maps/guide.ditamap"))
        ' note has a topic root in the references folder and still becomes a concept.
        Assert.Contains("<concept id=""note""><title>Note</title><conbody/></concept>", Text(root, "references/note.xml"))
        Assert.Contains("<xref href=""../../library/topics/glossary.xml""/>", Text(root, "concepts/links.xml"))
        ' A map of maps and a ditavalref pass through unchanged, and ProcessDitamaps opens no box.
        Assert.Contains("<topicref href=""guide.ditamap"" format=""ditamap""/><ditavalref href=""filter.ditaval""/>", Text(root, "maps/set.ditamap"))
    End Sub

    <Fact>
    Public Sub TopicsMoveIntoConceptsWithDupForATakenNameThenXmlIsRemoved()
        Dim root = MakeContent()
        Using home As New frmHome
            home.txtLocationOfConvertFiles.Text = root
            home.ChangeFileExtensions()
            home.MoveAllTopicFiles()
            ' topics is gone once emptied. general moves as it is, and overview, already taken by
            ' the concept, arrives as overview_dup.xml.
            Assert.False(Directory.Exists(root & "/topics"))
            Assert.Equal({"general.xml", "intro.xml", "overview.xml", "overview_dup.xml"}, Names(root & "/concepts"))
            ' The concept keeps the plain name and the moved topic gets the suffix.
            Assert.Contains("Concept overview", Text(root, "concepts/overview.xml"))
            Assert.Contains("Topic overview", Text(root, "concepts/overview_dup.xml"))
            home.RemoveXmlExtensions()
        End Using
        ' RemoveXmlExtensions strips .xml in each folder checked, while the .ditamap keeps its
        ' extension.
        Assert.Equal({"general", "intro", "overview", "overview_dup"}, Names(root & "/concepts"))
        Assert.Equal({"shared"}, Names(root & "/conrefs"))
        Assert.Equal({"params"}, Names(root & "/references"))
        Assert.Equal({"install"}, Names(root & "/tasks"))
        Assert.Equal({"guide.ditamap"}, Names(root & "/maps"))
    End Sub

End Class

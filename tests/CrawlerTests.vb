''' <summary>
''' The Map Crawler, opened from the Content Prep panel of the main window as the program
''' runs it: the default instance of frmHome.
''' </summary>
Public Class CrawlerTests

    ''' <summary>A dev folder whose map references found and missing files of every kind.</summary>
    Private Shared Function MakeDev(work As String) As String
        Dim dev = Path.Combine(work, "dev")
        Dim files As New Dictionary(Of String, String) From {
            {"concepts/c1.dita", "<concept id=""c1""><image href=""../images/p1.png""/></concept>"},
            {"tasks/t1.dita", "<task id=""t1""><image href=""../images/gone.png""/></task>"},
            {"topics/g1.dita", "<topic id=""g1""/>"},
            {"references/r1.dita", "<reference id=""r1""/>"},
            {"images/p1.png", "P1"},
            {"images/unused.png", "P2"},
            {"maps/dev.ditamap", "<map><topicref href=""../concepts/c1.dita""><topicref href=""../concepts/nothere.dita""/></topicref>" &
                "<topicref href=""../tasks/t1.dita""/><topicref href=""../topics/g1.dita""/><topicref href=""../references/r1.dita""/>" &
                "<topicref href=""../references/rgone.dita""/></map>"}}
        For Each entry In files
            Dim file = Path.Combine(dev, entry.Key)
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            IO.File.WriteAllText(file, entry.Value)
        Next
        Return dev
    End Function

    <Fact>
    Public Sub CollectCopiesAndListsFoundAndMissingFilesAndKeepsTheDevFolder()
        Dim work = Scratch.NewFolder()
        Dim dev = MakeDev(work)
        Dim load = Path.Combine(work, "load")
        ' A task left by an earlier run: its copy fails and its row says so.
        Directory.CreateDirectory(Path.Combine(load, "tasks"))
        IO.File.WriteAllText(Path.Combine(load, "tasks", "t1.dita"), "old")
        ' The Content Prep location as its panel keeps it. The main window stays hidden: a modal
        ' box disables every open window, and mono's browsers in it then fail now and again.
        RalleVan.My.MySettings.Default.ContentLoadLocation = load
        Dim home = Global.RalleVan.My.MyProject.Forms.frmHome
        Try
            home.txtLocationOfConvertFiles.Text = load
            Raise(home.btnContentCrawler, "OnClick", EventArgs.Empty)
            Dim crawler = Global.RalleVan.My.MyProject.Forms.frmContentCrawler
            crawler.txtDevFolder.Text = dev
            Using d As New Dialogs("OK")
                crawler.btnBrowseDevFolder.PerformClick()
            End Using
            crawler.txtDitamap.Text = Path.Combine(dev, "maps", "dev.ditamap")
            crawler.BackgroundWorker1 = New UiThreadWorker()
            Using d As New Dialogs("OK")
                crawler.btnCollectContent.PerformClick()
                Assert.True(Dialogs.WaitFor(Function() Not crawler.BackgroundWorker1.IsBusy))
                ' The missing topics are listed, not opened as files.
                Assert.Equal({"Process complete!"}, d.Seen)
            End Using

            Dim found = Path.Combine(dev, "concepts", "c1.dita").Replace("/", "\")
            Dim rows = crawler.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).
                Select(Function(r) CStr(r.Cells(0).Value) & "," & CStr(r.Cells(1).Value)).ToArray()
            Assert.Equal({"Processed," & found,
                          "File not found," & dev & "/concepts/nothere.dita",
                          "Not copied," & found.Replace("concepts\c1.dita", "tasks\t1.dita"),
                          "Processed," & found.Replace("concepts\c1.dita", "topics\g1.dita"),
                          "Processed," & found.Replace("concepts\c1.dita", "references\r1.dita"),
                          "File not found," & dev & "/references/rgone.dita",
                          "Processed," & found.Replace("concepts\c1.dita", "images\p1.png"),
                          "File not found," & dev & "/images/gone.png"}, rows)
            For Each copied In {"maps/dev.ditamap", "concepts/c1.dita", "tasks/t1.dita", "topics/g1.dita", "references/r1.dita", "images/p1.png"}
                Assert.True(IO.File.Exists(Path.Combine(load, copied)), copied)
            Next
            Assert.False(IO.File.Exists(Path.Combine(load, "images/unused.png")))
            Dim log = Path.Combine(load, "ContentPrepLog_" & DateString)
            Assert.Equal({"File Status,Path and Filename"}.Concat(rows), IO.File.ReadAllLines(log & ".csv"))

            Try
                crawler.Button3.PerformClick()
            Catch ex As ComponentModel.Win32Exception
                ' The list is written first; opening it with Process.Start fails under mono.
            End Try
            Assert.Equal(crawler.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text), IO.File.ReadAllLines(log & ".txt"))
            Raise(crawler.PictureBox1, "OnClick", EventArgs.Empty)
            Assert.Equal(1170, crawler.Width)

            crawler.Button2.PerformClick()
            Raise(home.btnContentCrawler, "OnClick", EventArgs.Empty)
            Assert.Equal(dev, Global.RalleVan.My.MyProject.Forms.frmContentCrawler.txtDevFolder.Text)
        Finally
            Global.RalleVan.My.MyProject.Forms.frmContentCrawler.Close()
            home.Close()
        End Try
    End Sub

End Class

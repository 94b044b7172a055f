''' <summary>
''' Form1, the older main window that Main opens when StartupForm is "Form1".
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Default instances from My.Forms; windows that Main or the menus open are reached through
    ''' these.
    ''' </summary>
    Private Shared ReadOnly Forms As RalleVan.My.MyProject.MyForms = RalleVan.My.MyProject.Forms

    ''' <summary>
    ''' GetSetting without a default returns "" when the Tips section or its Startup value is
    ''' missing.
    ''' </summary>
    Private Shared Function ShowTipsSetting() As String
        Return GetSetting("SelvoTix DITA Tools", "Tips", "Startup")
    End Function

    <Fact>
    Public Sub WelcomeHoversMenusAndTipsOnStartup()
        Dim folder = Scratch.NewFolder()
        ' Removing the Tips section makes this a first start, so the tips window must not open on
        ' its own.
        Module1.DeleteSetting("SelvoTix DITA Tools", "Tips")
        ' The update check reads this file; the Finally block deletes it even when a step fails.
        Dim versionFile = Path.Combine(Environment.GetEnvironmentVariable("DOCS_FOLDER"), "Help", "SelvoTix_Tools", "RalleVan", "release", "versioninfo.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(versionFile))
        File.WriteAllText(versionFile, "9.9.9.9")
        ' Each result starts at the value that fails its assert, so a step that never ran cannot
        ' pass unnoticed.
        Dim tipsAtStart As Boolean = True
        Dim aboutStates As New List(Of String)
        Dim settingsOpened As Boolean = False
        Dim updateVersion As String = Nothing
        Dim exited As Boolean = False
        Try
            RunProgram("Form1",
                Sub(opened)
                    Dim main = CType(opened, Form1)
                    tipsAtStart = Application.OpenForms.OfType(Of frmTips).Any()
                    Assert.True(main.pnlWelcome.Visible)

                    ' Each tool button shows only its own description; the bare tool bar clears them.
                    Raise(main.btnDitavalWizard, "OnMouseHover", EventArgs.Empty)
                    ' Order in each array: installer, convert, DITAVAL description panels.
                    Assert.Equal({False, False, True}, {main.pnlInstallerDesc.Visible, main.pnlConvertDesc.Visible, main.pnlDitavalWiz.Visible})
                    ' Hovering the revision history button shows the installer description panel.
                    Raise(main.btnRevHistCreator, "OnMouseHover", EventArgs.Empty)
                    Assert.Equal({True, False, False}, {main.pnlInstallerDesc.Visible, main.pnlConvertDesc.Visible, main.pnlDitavalWiz.Visible})
                    Raise(main.btnDitavalWizard, "OnMouseHover", EventArgs.Empty)
                    ' Hovering the bare tool bar hides all three panels.
                    Raise(main.flwToolSelector, "OnMouseHover", EventArgs.Empty)
                    Assert.Equal({False, False, False}, {main.pnlInstallerDesc.Visible, main.pnlConvertDesc.Visible, main.pnlDitavalWiz.Visible})

                    ' About: the changelog toggle swaps the caption and the release notes view.
                    Using d As New Dialogs(New Action(Of Form)(
                        Sub(box)
                            Dim about = CType(box, frmAbout)
                            ' Two clicks give two states: "View About" with the browser shown,
                            ' then "View Changelog" with it hidden.
                            For i = 1 To 2
                                about.btnTextSelect.PerformClick()
                                aboutStates.Add(about.btnTextSelect.Text & "/" & about.browser1.Visible)
                            Next
                            ' OK closes the modal About box so the menu click can return.
                            about.OKButton.PerformClick()
                        End Sub))
                        main.AboutToolStripMenuItem1.PerformClick()
                    End Using

                    Using d As New Dialogs(New Action(Of Form)(
                        Sub(box)
                            settingsOpened = TypeOf box Is frmSettings
                            box.Close()
                        End Sub))
                        ' The archive location points at the scratch folder before Settings opens,
                        ' so the dialog lists only that folder.
                        RalleVan.My.MySettings.Default.ZipArchiveLocation = folder
                        main.SettingsToolStripMenuItem.PerformClick()
                    End Using

                    ' The update window is not modal, so its label can be read once the click
                    ' returns; it shows the version from the file.
                    main.CheckForNewVersionToolStripMenuItem.PerformClick()
                    updateVersion = Forms.frmUpdate.lblNewVersion.Text
                    Forms.frmUpdate.Close()

                    ' Tips from the View menu: ticking the box saves "show on startup".
                    main.mnuTips.PerformClick()
                    Assert.True(Forms.frmTips.Visible)
                    Forms.frmTips.chkShowOnStartup.Checked = True
                    ' Closing the tips window with the box ticked saves "1" as the show-on-startup
                    ' value.
                    Raise(Forms.frmTips.picCloseTips, "OnClick", EventArgs.Empty)

                    main.ExitToolStripMenuItem.PerformClick()
                    ' Exit must dispose the main window.
                    exited = main.IsDisposed
                End Sub)
        Finally
            File.Delete(versionFile)
        End Try
        Assert.False(tipsAtStart)
        Assert.Equal({"View About/True", "View Changelog/False"}, aboutStates)
        Assert.True(settingsOpened)
        Assert.Equal("9.9.9.9", updateVersion)
        Assert.True(exited)
        Assert.Equal("1", ShowTipsSetting())

        ' The next start shows the tips with the box ticked; unticking removes the setting.
        Dim tickedAtStart As Boolean = False
        ' No DeleteSetting this time, so the saved "1" makes the tips window open at start with
        ' its box ticked.
        RunProgram("Form1",
            Sub(opened)
                tickedAtStart = Forms.frmTips.Visible AndAlso Forms.frmTips.chkShowOnStartup.Checked
                ' Unticking and closing removes the value, so ShowTipsSetting falls back to "".
                Forms.frmTips.chkShowOnStartup.Checked = False
                Raise(Forms.frmTips.picCloseTips, "OnClick", EventArgs.Empty)
            End Sub)
        Assert.True(tickedAtStart)
        Assert.Equal("", ShowTipsSetting())
    End Sub

    <Fact>
    Public Sub DitavalPanelRunsTheWizardAndThreeClicksRevealTheMapCrawler()
        Scratch.NewFolder()
        ' Removes the Tips section so no tips window opens at start.
        Module1.DeleteSetting("SelvoTix DITA Tools", "Tips")
        RunProgram("Form1",
            Sub(opened)
                Dim main = CType(opened, Form1)
                main.btnDitavalWizard.PerformClick()
                Assert.True(main.pnlDitaval.Visible)
                main.btnRunDitavalWizard.PerformClick()
                Assert.True(Forms.frmDitavalCreator.Visible)
                Forms.frmDitavalCreator.Close()

                ' The welcome screen replaces the DITAVAL panel.
                main.WelcomeScreenToolStripMenuItem.PerformClick()
                Assert.True(main.pnlWelcome.Visible)
                Assert.False(main.pnlDitaval.Visible)

                main.btnContentConverter.PerformClick()
                ' Load clears the check marks of the window that Main runs.
                Assert.False(main.picCheck1.Visible)
                ' ClickCount is global and survives earlier tests, so it is reset before counting
                ' three clicks on Label2.
                GlobalVariables.ClickCount = 0
                Raise(main.Label2, "OnClick", EventArgs.Empty)
                Raise(main.Label2, "OnClick", EventArgs.Empty)
                ' Two clicks are not enough; the third reveals the crawler button.
                Assert.False(main.btnContentCrawler.Visible)
                Raise(main.Label2, "OnClick", EventArgs.Empty)
                Assert.True(main.btnContentCrawler.Visible)
                main.btnContentCrawler.PerformClick()
                Assert.True(Forms.frmContentCrawler.Visible)
                Forms.frmContentCrawler.cbOpenContentLoadFolder.Checked = False
                Forms.frmContentCrawler.Close()
            End Sub)
    End Sub

End Class

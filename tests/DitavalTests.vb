''' <summary>
''' Drives the home window's DITAVAL Creator panel through its buttons and the Add Filter dialog,
''' with Dialogs answering each modal box and recording the text it showed in Seen. OpenCreator
''' writes the product and audience list files under DOCS_FOLDER before the window is created, then
''' switches to the panel. Each test calls Scratch.NewFolder first, so leftover windows are disposed
''' and default instances reset before a new home window is made. Every test closes that window in
''' Finally, and the registry test also removes the Locations section it seeded.
''' </summary>
Public Class DitavalTests

    ''' <summary>
    ''' Registry path under HKEY_CURRENT_USER where SaveSetting keeps this program's sections; the
    ''' registry test deletes its Locations subkey through it.
    ''' </summary>
    Private Const AppKey As String = "Software\VB and VBA Program Settings\SelvoTix DITA Tools"

    ''' <summary>Shows the home window on the DITAVAL Creator panel, with the lists the server gives.</summary>
    Private Function OpenCreator() As frmHome
        ' GetEnvironmentVariable returns Nothing when DOCS_FOLDER is unset, and Path.Combine then
        ' throws, so the test host must provide it.
        Dim lists = Path.Combine(Environment.GetEnvironmentVariable("DOCS_FOLDER"), "Help", "RalleVan", "runtime_resources")
        Directory.CreateDirectory(lists)
        ' Two entries per list make rows 0 and 1 valid for AddFilter: row 1 picks ProductB and
        ' enduser, row 0 picks ProductA and admin.
        File.WriteAllLines(Path.Combine(lists, "products.txt"), {"ProductA", "ProductB"})
        File.WriteAllLines(Path.Combine(lists, "audience.txt"), {"admin", "enduser"})
        Dim home As New frmHome
        home.Show()
        home.btnDITAVALCreator.PerformClick()
        Return home
    End Function

    ''' <summary>Adds one filter through the Add Filter dialog: the radio button and the list row to pick.</summary>
    Private Sub AddFilter(home As frmHome, pick As Func(Of frmAddDitavalFilter, RadioButton), row As Integer)
        ' The cast gives the lambda the Action(Of Form) type that Dialogs takes, so it runs as the
        ' handler for the Add Filter dialog once that dialog opens.
        Using New Dialogs(CType(Sub(box As Form)
                                    Dim dialog = CType(box, frmAddDitavalFilter)
                                    pick(dialog).Checked = True
                                    ' The same row is selected in both lists; only the list that
                                    ' matches the checked radio button reaches the filter, as the
                                    ' expected file of the first test shows.
                                    dialog.lbProduct.SelectedIndex = row
                                    dialog.lbAudience.SelectedIndex = row
                                    dialog.btnAdd.PerformClick()
                                End Sub, Action(Of Form)))
            ' The click opens the dialog modally, and the handler above runs inside that modal
            ' loop and closes it with Add.
            home.btnAddFilter.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub CreatesTheDitavalOfTheListedFiltersInANewFolder()
        Dim folder = Scratch.NewFolder()
        Dim home = OpenCreator()
        Try
            ' Trace: include ProductB, exclude admin, exclude ProductA; removing index 2 drops the
            ' last one and leaves two rows in the order they were added.
            AddFilter(home, Function(d) d.rbIncludeProduct, 1)
            AddFilter(home, Function(d) d.rbExcludeAudience, 0)
            AddFilter(home, Function(d) d.rbExcludeProduct, 0)
            home.lvFilters.Items(2).Selected = True
            home.btnRemoveFilter.PerformClick()
            ' The "new" folder does not exist yet, so the create step must make it before writing
            ' the file.
            home.txtDitavalName.Text = Path.Combine(folder, "new", "Guide.ditaval")

            Using d As New Dialogs("OK")
                home.btnCreateDitaval.PerformClick()
                Assert.Equal({"Ditaval creation complete!"}, d.Seen)
            End Using

            ' The file must match line by line: XML declaration, root val, one four-space-indented
            ' prop per remaining row in list order, then the closing tag.
            Assert.Equal({"<?xml version=""1.0"" encoding=""UTF-8""?>", "<val>",
                          "    <prop action=""include"" att=""product"" val=""ProductB"" />",
                          "    <prop action=""exclude"" att=""audience"" val=""admin"" />", "</val>"},
                         File.ReadAllLines(home.txtDitavalName.Text))
        Finally
            home.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AddFilterWithNothingSelectedAsksForASelectionAndAddsNoRow()
        Scratch.NewFolder()
        Dim home = OpenCreator()
        Try
            ' Include Product is checked but no list row is selected, which is the case that must
            ' be refused.
            Using d As New Dialogs(CType(Sub(box As Form)
                                             Dim dialog = CType(box, frmAddDitavalFilter)
                                             dialog.rbIncludeProduct.Checked = True
                                             ' Clicked once this step is done, so that the next answers the box.
                                             dialog.BeginInvoke(New Action(AddressOf dialog.btnAdd.PerformClick))
                                         End Sub, Action(Of Form)), "OK", "Cancel")
                home.btnAddFilter.PerformClick()
                ' Contains rather than Equal, because the Cancel answer is also recorded in Seen.
                Assert.Contains("You must select a product to include or exclude. Please try again.", d.Seen)
            End Using
            ' The refused Add must leave the filter list empty.
            Assert.Equal(0, home.lvFilters.Items.Count)
        Finally
            home.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ANameWithoutExtensionGetsItFromTheWarningPanel()
        Dim folder = Scratch.NewFolder()
        Dim home = OpenCreator()
        Try
            home.txtDitavalName.Text = Path.Combine(folder, "Guide")
            ' Without an extension, Create brings up the warning panel instead of writing, so no
            ' file exists yet at the bare name.
            home.btnCreateDitaval.PerformClick()
            Assert.Equal(13, home.pnlExtensionMissing.Left)
            Assert.False(File.Exists(home.txtDitavalName.Text))

            ' Ticking automatic extension and pressing OK lets the next Create append .ditaval, so
            ' "Guide" becomes Guide.ditaval in the same folder.
            home.cbAddExtensionAutomatically.Checked = True
            home.btnExtensionMissingOK.PerformClick()
            Using New Dialogs("OK")
                home.btnCreateDitaval.PerformClick()
            End Using

            Assert.True(File.Exists(Path.Combine(folder, "Guide.ditaval")))
        Finally
            home.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UncheckingTheDefaultLocationDeletesOnlyItsKeyAndMissingKeysAreIgnored()
        Scratch.NewFolder()
        ' Two values are seeded in the Locations section so the test can show that unchecking
        ' removes Ditaval and leaves DITAOT.
        SaveSetting("SelvoTix DITA Tools", "Locations", "Ditaval", "C:\Old")
        SaveSetting("SelvoTix DITA Tools", "Locations", "DITAOT", "C:\DITA-OT")
        Dim home = OpenCreator()
        Try
            home.txtDitavalName.Text = "/tmp/ditavals/"
            home.cbSaveAsDefaultDVLoc.Checked = True
            ' Checking the box copies the text box value into the DitavalsLocation setting
            ' straight away.
            Assert.Equal("/tmp/ditavals/", RalleVan.My.MySettings.Default.DitavalsLocation)

            ' The repeated toggles mean a later uncheck can meet a Ditaval value that is already
            ' gone; the test passes only if that raises nothing.
            home.cbSaveAsDefaultDVLoc.Checked = False
            home.cbSaveAsDefaultDVLoc.Checked = True
            home.cbSaveAsDefaultDVLoc.Checked = False

            ' GetSetting returns the given default "" when the value is absent.
            Assert.Equal("", GetSetting("SelvoTix DITA Tools", "Locations", "Ditaval", ""))
            Assert.Equal("C:\DITA-OT", GetSetting("SelvoTix DITA Tools", "Locations", "DITAOT", ""))
        Finally
            home.Close()
            ' The False argument keeps DeleteSubKeyTree from throwing when the section is already
            ' gone.
            Registry.CurrentUser.DeleteSubKeyTree(AppKey & "\Locations", False)
        End Try
    End Sub

    <Fact>
    Public Sub RunTheWizardOpensTheDitavalCreatorWindow()
        Scratch.NewFolder()
        Dim home = OpenCreator()
        Try
            ' The designer hides the button; its handler is what is tested.
            home.btnRunDitavalWizard.Visible = True
            home.btnRunDitavalWizard.PerformClick()
            ' Assert.Single checks that exactly one wizard window is open and returns it.
            Dim wizard = Assert.Single(Application.OpenForms.OfType(Of frmDitavalCreator)())
            Assert.True(wizard.Visible)
            wizard.Close()
        Finally
            home.Close()
        End Try
    End Sub

End Class

''' <summary>
''' The Help window (frmHelp) that links of the main window open beside it.
''' </summary>
Public Class HelpTests

    Private Shared ReadOnly Forms As RalleVan.My.MyProject.MyForms = RalleVan.My.MyProject.Forms

    <Fact>
    Public Sub LinksOpenTheHelpWindowBesideTheMainWindow()
        Scratch.NewFolder()
        RunProgram("FormHome",
            Sub(opened)
                Dim home = CType(opened, frmHome)

                ClickLink(home.LinkLabel9)
                Assert.True(Forms.frmHelp.Visible)
                Assert.Equal(New Rectangle(home.Right, home.Top, 350, home.Height), Forms.frmHelp.Bounds)
                ' It stays docked when the main window moves.
                home.Location = New Point(home.Left - 100, home.Top)
                Assert.Equal(home.Right + 1, Forms.frmHelp.Left)
                Forms.frmHelp.btnClose.PerformClick()
                Assert.False(Application.OpenForms.OfType(Of frmHelp).Any())

                ' The DITA-OT sidebar, with its release notes link, lies above the installer panel.
                home.btnDITAOTInstaller.PerformClick()
                Assert.True(home.Controls.GetChildIndex(home.pnlSidebarDITAOT) < home.Controls.GetChildIndex(home.pnlDITAOTInstaller))
                ClickLink(home.lnkDITAOTReleaseNotes)
                Assert.Equal(New Point(home.Right, home.Top), Forms.frmHelp.Location)
                Forms.frmHelp.btnClose.PerformClick()

                home.btnContentConvert.PerformClick()
                ClickLink(home.LinkLabelStepsForContentPrep)
                Assert.True(Forms.frmHelp.Visible)
                Forms.frmHelp.btnClose.PerformClick()
            End Sub)
    End Sub

End Class

''' <summary>
''' Shown when a Content Prep conversion ends: the number of files prepared and links to the next
''' steps in the wiki.
''' </summary>
Public Class dlgConversionComplete

    Private Sub dlgConversionComplete_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblFilesPrepared.Text = "Number of files prepared: " & FilesFoundCount
        CenterToParent()
    End Sub

    Private Sub lnkCopyFiles_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkCopyFiles.LinkClicked
        Process.Start("https://wiki.example/wiki/display/IDT/Copying+files+to+the+Vasont+server")
    End Sub

    Private Sub lnkLoadFiles_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkLoadFiles.LinkClicked
        Process.Start("https://wiki.example/wiki/display/IDT/Loading+files+into+Vasont")
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

End Class

' Fills an About dialog from the assembly's metadata when the form loads, and lets one button
' switch between the description text and a changelog box. The changelog box starts hidden. The
' button's caption is the only record of which view is showing, so the click handler branches on
' the caption's literal text.
Imports System.Reflection

Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim applicationTitle As String
        Dim message As String = "This application is developed to simplify the conversion of your DITA content in preparation for loading into Vasont CMS.

If you encounter any problems using this software, please, do not hesitate to contact your Vasont team so we can help you.

Feature suggestions, improvement ideas and other contributions are very welcome. Please send them to feedback@docs.example.

Thank you very much!"
        ' An empty Title falls back to the assembly name with any extension stripped, so the
        ' caption never reads just "About ".
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        With rtbChangelog
            .Visible = False
            ' The changelog box is hidden and pinned at (77, 127) on load, so it appears only
            ' after the button is clicked.
            .Location = New Point(77, 127)
        End With
        txtDescription.Text = message
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub TableLayoutPanel_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel.Paint

    End Sub

    Private Sub btnTextSelect_Click(sender As Object, e As EventArgs)
        If btnTextSelect.Text = "View Changelog" Then
            rtbChangelog.Visible = True
            btnTextSelect.Text = "View About"
        End If
    End Sub

    Private Sub LabelCompanyName_Click(sender As Object, e As EventArgs) Handles LabelCompanyName.Click

    End Sub

    Private Sub btnTextSelect_Click_1(sender As Object, e As EventArgs) Handles btnTextSelect.Click
        ' Any caption other than exactly "View Changelog" takes the Else branch, so the first
        ' click only shows the changelog if the caption starts with that text.
        If btnTextSelect.Text = "View Changelog" Then
            btnTextSelect.Text = "View About"
            With rtbChangelog
                .Visible = True
                ' The location is set again on every show, so the box always appears at the same
                ' point.
                .Location = New Point(77, 127)
            End With
        Else
            btnTextSelect.Text = "View Changelog"
            rtbChangelog.Visible = False
        End If
    End Sub

    Private Sub LabelProductName_Click(sender As Object, e As EventArgs) Handles LabelProductName.Click

    End Sub
End Class

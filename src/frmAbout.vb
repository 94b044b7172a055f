''' <summary>
''' An About box that fills its title, labels and description from the application's assembly
''' information when it loads, then fixes its size and centres itself on its parent. The changelog
''' text goes into a hidden rich text box. A browser control sits at the same point as the
''' description and starts hidden. The toggle button shows or hides the browser over the
''' description, and its caption records which view is current. A shared helper centres any form
''' over a parent's client area, or over the working area of the screen that holds the form.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim applicationTitle As String
        ' When the assembly title is empty, the title falls back to the assembly name with any
        ' extension removed.
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.lblProductName.Text = My.Application.Info.ProductName
        ' Version.ToString gives all four parts, for example 1.0.2.0.
        Me.lblVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.lblCopyright.Text = My.Application.Info.Copyright
        Me.lblCompanyName.Text = My.Application.Info.CompanyName

        Dim strAbout As String
        Dim strChangelog As String

        strAbout = "This application is developed to simplify the conversion of your DITA content in preparation for loading into Vasont CMS." & vbCrLf & vbCrLf & "If you encounter any problems using this software, please, do not hesitate to contact your Vasont team so we can help you." & vbCrLf & vbCrLf & "Feature suggestions, improvement ideas and other contributions are very welcome. Please send them to dita.feedback@company.example." & vbCrLf & vbCrLf & "Thank you very much!"
        strChangelog = "Version 1.0.2.0" & vbCrLf & "- Code checks for version number in 'C:\DITA-OT-TALLENEX\tallenex-version.txt' when checking for DITA-OT update." & vbCrLf & "- Settings form is introduced in this version." & vbCrLf & vbCrLf & "Version 1.0.1.3" & vbCrLf & "- Folder Browser Dialog modified for custom prompts." & vbCrLf & vbCrLf & "Version 1.0.1.2" & vbCrLf & "- SelvoTix DITA Tools updated to automatically check for new version upon startup." & vbCrLf & "- SelvoTix DITA Tools splash screen incorporated which displays version check." & vbCrLf & "- User can check for new version manually through Help > Check for new version" & vbCrLf & vbCrLf & "Version 1.0.1.1" & vbCrLf & "- Vasont Content Preparation: the completion dialog was recoded to include:" & vbCrLf & "   - the number of files prepared and " & vbCrLf & "   - links to the nexts steps within the WIKI." & vbCrLf & "- The Tips panel was developed to include helpful tips and the Show Tips On Startup feature enabled." & vbCrLf & vbCrLf & "Version 1.0.1.0" & vbCrLf & "- Content preparation utility recoded to allow for content subfolders under the selected content folder." & vbCrLf & vbCrLf & "Version 1.0.0.2" & vbCrLf & "- Content preparation utility renamed to Vasont Content Preparation" & vbCrLf & vbCrLf & "Version 1.0.0.1" & vbCrLf & "- About dialog updated to include Changelog information" & vbCrLf & "- Help information created and linked from Help menu" & vbCrLf & "- Changed check boxes during conversion to check icons" & vbCrLf & "- Added version information to toolbar" & vbCrLf & "- The Convert tool now checks if the selected folder is empty. If empty, a message is displayed and the process stopped." & vbCrLf & "- The Convert tool now checks for recognizable content files. If none are found, a message is displayed and the process stopped." & vbCrLf & vbCrLf & "Version 1.0.0.0" & vbCrLf & "- Initial beta release to testing"

        ' The changelog is stored in a control that stays hidden, so only the description is
        ' visible at first.
        With rtbChangelog
            .Visible = False
            .Text = strChangelog
        End With

        browser1.Visible = False
        Me.txtDescription.Text = strAbout
        OKButton.Focus()

        ' Set the form size
        Me.Size = New System.Drawing.Size(536, 372)
        txtDescription.Location = New System.Drawing.Point(95, 130)
        With browser1
            .Location = New System.Drawing.Point(95, 130)
            .Size = New System.Drawing.Size(413, 148)
        End With

        ' Centring comes after the size is set, so the final dimensions are used in the
        ' calculation.
        Me.CenterToParent()
    End Sub

    Private Sub btnTextSelect_Click(sender As Object, e As EventArgs) Handles btnTextSelect.Click
        ' The caption doubles as the toggle state, so this literal must match the one assigned in
        ' the Else branch exactly, or the button stops switching back.
        If btnTextSelect.Text = "View Changelog" Then
            btnTextSelect.Text = "View About"
            ' Reapplying the same size and location as on load keeps the browser lined up exactly
            ' over the description.
            With browser1
                .Width = 413
                .Height = 148
                .Visible = True
                .Location = New System.Drawing.Point(95, 130)
            End With
        Else
            btnTextSelect.Text = "View Changelog"
            browser1.Visible = False
        End If

    End Sub
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub frmAbout_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Runs once the form is displayed and clears any text selection, so the description does
        ' not appear highlighted.
        Me.txtDescription.SelectionLength = 0
    End Sub

    Public Shared Sub CenterForm(ByVal frm As Form, Optional ByVal parent As Form = Nothing)
        Dim workArea As Rectangle

        ' Get the size of the form/screen (to center form to)
        If parent IsNot Nothing Then
            ' The parent's client area is converted to screen coordinates, because the form's
            ' Location is measured in screen coordinates.
            workArea = parent.RectangleToScreen(parent.ClientRectangle)
        Else
            ' With no parent, the working area of the screen containing the form's top-left corner
            ' is used, which leaves out areas such as the taskbar.
            workArea = Screen.FromPoint(frm.Location).WorkingArea
        End If

        ' Compute new location
        Dim iLeft = workArea.Left + (workArea.Width - frm.Width) \ 2
        Dim iTop = workArea.Top + (workArea.Height - frm.Height) \ 2

        ' Set new form location
        frm.Location = New System.Drawing.Point(iLeft, iTop)
    End Sub

    Private Sub LogoPictureBox_Click(sender As Object, e As EventArgs) Handles LogoPictureBox.Click

    End Sub

End Class

''' <summary>
''' On load, gives the splash form a gray background, an oversized gears image and white Segoe UI
''' labels, then fills the title and a short version string from the assembly information.
''' </summary>
Public NotInheritable Class SplashScreen2
    Private Sub SplashScreen2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim MajorVer As String = My.Application.Info.Version.Major
        Dim MinorVer As String = My.Application.Info.Version.Minor

        Me.BackColor = Color.FromArgb(93, 93, 93)

        With picGears
            .Image = My.Resources.gears_big
            .Size = New Size(250, 250)
            .SizeMode = PictureBoxSizeMode.StretchImage
            ' The negative offsets push the stretched 250x250 image past the top-left edge, so
            ' only part of the gears shows.
            .Location = New Point(-20, -50)
        End With

        With ApplicationTitle
            .BackColor = Color.FromArgb(93, 93, 93)
            .ForeColor = Color.White
            .Font = New Font("Segoe UI", 24, FontStyle.Bold)
        End With

        With Version
            .Font = New Font("Segoe UI", 12)
            .BackColor = Color.FromArgb(93, 93, 93)
            .ForeColor = Color.White
        End With



        ' If the assembly has no title, the title falls back to the assembly name without its
        ' extension.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        Version.Text = "Version " & MajorVer & "." & MinorVer
    End Sub


End Class

''' <summary>
''' Sizes the help window to frmHome's height and a fixed 350-pixel width on load, then lays out the
''' header strip, footer strip, browser and close button from that size. The close button swaps its
''' image and the cursor on hover and closes the form on click.
''' </summary>
Public Class frmHelp

    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Height = frmHome.Height
        Me.Width = 350
        Me.Visible = True

        With picHeader
            .Location = New Point(1, 1)
            .Height = 25
            ' Subtracting 2 from the width, with x set to 1, leaves a one-pixel border on each
            ' side. The browser and footer below use the same margin.
            .Width = Me.Width - 2
            .BackColor = Color.FromArgb(58, 67, 83)
            .BackgroundImage = My.Resources.gears_16x16_8
            .BackgroundImageLayout = ImageLayout.None

        End With ' picHeader

        With picFooter
            ' The footer keeps its designer height and is pinned to the bottom by subtracting that
            ' height from the form height.
            .Location = New Point(1, Me.Height - picFooter.Height)
            .Width = Me.Width - 2
            .BackColor = Color.FromArgb(58, 67, 83)
        End With ' picFooter

        With WebBrowser1
            .Location = New Point(1, picHeader.Height)
            ' The browser fills the space between the header and the footer, so the header height
            ' must be set before this runs. With a form height of 600 and a footer of 30, the
            ' browser gets 600 - 25 - 30 = 545.
            .Height = Me.Height - picHeader.Height - picFooter.Height
            .Width = Me.Width - 2
        End With

        With btnClose
            ' The button sits 46 pixels in from the right edge, inside the 25-pixel header row.
            .Location = New Point(Me.Width - 46, 1)
            .BackgroundImage = My.Resources.btn_Close
            .BackgroundImageLayout = ImageLayout.Center
            .FlatAppearance.BorderSize = 0
            .BackColor = Color.FromArgb(58, 67, 83)

        End With ' btnClose

        With lblAppTitle
            .ForeColor = Color.White
            .BackColor = Color.FromArgb(58, 67, 83)
            .Location = New Point(30, 4)
        End With

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnClose_MouseEnter(sender As Object, e As EventArgs) Handles btnClose.MouseEnter
        btnClose.BackgroundImage = My.Resources.btn_Close_Hover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub btnClose_MouseLeave(sender As Object, e As EventArgs) Handles btnClose.MouseLeave
        btnClose.BackgroundImage = My.Resources.btn_Close
        Me.Cursor = Cursors.Default
    End Sub
End Class

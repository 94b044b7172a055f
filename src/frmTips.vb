''' <summary>
''' Shows the tips window at a fixed size and mirrors the "show on startup" flag between the
''' checkbox and the VB settings store. The shared CenterForm helper centres any form over a
''' parent's client area, or else over the working area of the screen the form is on.
''' </summary>
Public Class frmTips

    Private Sub picCloseTips_Click(sender As Object, e As EventArgs) Handles picCloseTips.Click
        Me.Close()
    End Sub

    Private Sub frmTips_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 538
        Me.Height = 247

        TextBox1.SelectionStart = 0
        ' The flag counts as on only when the stored value is exactly "1". If this assignment
        ' changes the checkbox, CheckedChanged fires and writes the flag back.
        chkShowOnStartup.Checked = (GetSetting("SelvoTix DITA Tools", "Tips", "Startup") = "1")

        ' Set focus on check box so cursor is not in text by default. Cursor being in principal textbox shifts the text a little 
        chkShowOnStartup.Focus()

        ' Center this form within its parent
        CenterToParent()

    End Sub

    Public Shared Sub CenterForm(frm As Form, Optional parent As Form = Nothing)
        Dim screenBounds As Rectangle
        If parent IsNot Nothing Then
            screenBounds = parent.RectangleToScreen(parent.ClientRectangle)
        Else
            screenBounds = Screen.FromPoint(frm.Location).WorkingArea
        End If

        ' Integer division keeps the position whole. With bounds Left 100 and Width 800 and a form
        ' 538 wide, x = 100 + 262 \ 2 = 231.
        Dim x As Integer = screenBounds.Left + (screenBounds.Width - frm.Width) \ 2
        Dim y As Integer = screenBounds.Top + (screenBounds.Height - frm.Height) \ 2

        frm.Location = New Point(x, y)
    End Sub

    Private Sub chkShowOnStartup_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowOnStartup.CheckedChanged
        Select Case chkShowOnStartup.Checked
            Case True
                ' The value 1 is stored as the string "1", which is what the load check compares
                ' against.
                SaveSetting(AppName:="SelvoTix DITA Tools", Section:="Tips", Key:="Startup", Setting:=1)
            Case False
                Module1.DeleteSetting("SelvoTix DITA Tools", "Tips", "Startup")
        End Select
    End Sub

End Class

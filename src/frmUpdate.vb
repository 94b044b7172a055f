Imports System.IO


Public Class frmUpdate

    ''' <summary>
    ''' DownloadLocation is set only after a successful download, and btnLater_Click opens it.
    ''' newVersionStatic holds the version text used to build the saved file name.
    ''' </summary>
    Public DownloadLocation, newVersionStatic As String

    Private Shared UpdateLocation As String = "http://docs.example/Help/SelvoTix_Tools/RalleVan/release/setup.exe"

    Private Sub frmUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Resume Next makes each failing step in Load be skipped while the rest still runs. Errors
        ' inside CheckForNewVersionOfDITATools go to that method's own handler instead.
        On Error Resume Next
        lblLatestVersion.Text = "A new version of SelvoTix DITA Tools is available: "
        lblDownloading.Visible = False
        With cbOpenDownloadFolder
            ' The box is checked but hidden, and it is revealed only after a download completes.
            ' Because it starts checked, opening the folder is the default.
            .Checked = True
            .Visible = False
        End With

        CheckForNewVersionOfDITATools(Application.ProductVersion, "http://docs.example/Help/SelvoTix_Tools/RalleVan/release/setup.exe", "http://docs.example/Help/SelvoTix_Tools/RalleVan/release/versioninfo.txt", "C:\temp\versioninfo.txt")


        Me.StartPosition = FormStartPosition.CenterParent
        ' Centering happens after the version check, so the form is placed once the labels are
        ' filled.
        Me.CenterToParent()
    End Sub


    ''' <summary>
    ''' Downloads the version text file, reads it line by line and compares each line with
    ''' currentVersion. Example: the file holds "2.1.0" and the current version is "2.0.0", so the
    ''' new-version label shows 2.1.0. A matching line switches the form to its up-to-date state and
    ''' hides the update button. Blank lines are skipped, and the last differing line wins.
    ''' </summary>
    Public Sub CheckForNewVersionOfDITATools(ByRef currentVersion As String, ByRef newVersionDownloadLink As String, ByRef versionInfoLink As String, ByRef versionInfoDownloadLocation As String)

        On Error GoTo errH

        If 1 = 1 Then
            ' The arguments give no credentials, a progress UI, a 5000 ms timeout and overwrite of
            ' any file already at the target path.
            My.Computer.Network.DownloadFile(versionInfoLink, versionInfoDownloadLocation, Nothing, Nothing, True, 5000, True)

            Using sr As StreamReader = New StreamReader(versionInfoDownloadLocation)
                Dim line As String
                Do
                    line = sr.ReadLine
                    ' On the final pass ReadLine returns Nothing. VB compares Nothing as an empty
                    ' string, so neither branch runs, but this copy still leaves newVersionStatic
                    ' equal to the label's final text.
                    newVersionStatic = lblNewVersion.Text
                    If line <> currentVersion And line <> "" Then
                        lblNewVersion.Text = line
                        lblVersionAvailable.Text = "You have version " & Application.ProductVersion & "."
                    ElseIf line = currentVersion Then
                        lblVersionAvailable.Text = "You currently have the latest version!"
                        lblWouldYouLikeToUpdate.Visible = False
                        lblWouldYouLikeToUpdateDesc.Visible = False
                        lblLatestVersion.Text = "The latest version of SelvoTix DITA Tools is: " & line
                        lblNewVersion.Text = ""
                        btnLater.Text = "Close"
                        btnUpdate.Visible = False

                    End If


                Loop Until line Is Nothing
            End Using

            ' The temporary file is removed once it has been read, so the fixed path holds no old
            ' version data.
            My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)
        End If

errEnd:
        Exit Sub
errH:
        ' Resume Next continues at the statement after the one that failed. Case 57 deletes the
        ' temporary file first. Any other unlisted number shows its number and description and
        ' leaves the method.
        Select Case Err.Number
            Case 5
                MsgBox("Timeout connecting to server. Please try again later." & vbCrLf & vbCrLf & "If this error persists, please contact Jordan Avery.")
            Case 57
                My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)
                Resume Next
            Case 0
                Resume Next
            Case 20
                Resume Next
            Case 53
                Resume Next
            Case Else
                MsgBox(Err.Number & ": " & Err.Description & vbCrLf & vbCrLf & "If this error persists, please contact Jordan Avery and provide the error number and description.")
bye:
                Exit Sub

        End Select
    End Sub

    Private Sub btnLater_Click(sender As Object, e As EventArgs) Handles btnLater.Click
        On Error Resume Next
        ' The button reads "Close" after an up-to-date check or after a finished download. With no
        ' download, DownloadLocation is Nothing, and any error from Process.Start is passed over
        ' by Resume Next.
        If btnLater.Text = "Close" Then
            If cbOpenDownloadFolder.Checked = True Then
                Process.Start(DownloadLocation)
            End If
        End If
        Me.Close()
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Dim dlg As New FolderBrowserDialog
        Dim filename As String = ""

bye:
        On Error GoTo errH

        ' The label text is captured before the dialog opens and is used for the saved file name.
        newVersionStatic = lblNewVersion.Text

        With lblDownloading
            .Visible = True
        End With
        BackgroundWorker1.RunWorkerAsync()

        dlg.Description = "Select a folder where you want to save the new version of SelvoTix DITA Tools."
        dlg.RootFolder = Environment.SpecialFolder.MyDocuments

        dlg.ShowDialog()

        ' Cancelling the dialog leaves SelectedPath empty, so only the downloading label is
        ' hidden.
        If dlg.SelectedPath <> "" Then
            ' Slashes are replaced so the version text cannot add path segments. Example: "2.1/3"
            ' gives "\RalleVan_2.1_3.exe", and the leading backslash joins it to the chosen
            ' folder.
            filename = "\RalleVan_" & newVersionStatic.Replace("\", "_").Replace("/", "_") & ".exe"
            ' Without the overwrite argument, an existing file makes this call fail. The handler's
            ' case 57 then reports the full path.
            My.Computer.Network.DownloadFile(UpdateLocation, dlg.SelectedPath & filename)

            btnUpdate.Visible = False
            btnLater.Text = "Close"
            cbOpenDownloadFolder.Visible = True
            DownloadLocation = dlg.SelectedPath
            lblDownloading.Text = "Download complete!"
        Else
            With lblDownloading
                .Visible = False
            End With
        End If

        Exit Sub
errH:
        ' Error numbers 0 and 20 resume at the next statement. Other numbers are shown and end the
        ' method.
        Select Case Err.Number
            Case 57
                lblDownloading.Visible = False
                MsgBox("A file with the exact filename already exists in the selected location: " & vbCrLf & dlg.SelectedPath & filename & vbCrLf & vbCrLf & "Please remove the existing file or save to another location.")
            Case 0
                Resume Next
            Case 20
                Resume Next
            Case Else
                MsgBox(Err.Number & ": " & Err.Description)
                Exit Sub
        End Select
    End Sub

End Class

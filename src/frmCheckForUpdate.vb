Public Class frmCheckForUpdate

    Private Sub frmCheckForUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Checking for update"
        lblMessage.Text = "Checking for new version.         " & vbCrLf & "Please wait..."

        picProgress.Visible = True
        btnClose.Location = New Point(317, 136)
        btnClose.Visible = False ' Hides the close button while loading the version information
        btnDownload.Visible = False ' Hides the download button while loading the version information
        btnLater.Visible = False ' Hides the Do Later button while loading the version information
        Dim OriginalArea As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea
        ' These 2 lines center the form.
        Me.Top = (OriginalArea.Height / 2) - (Me.Height / 2)
        Me.Left = (OriginalArea.Width / 2) - (Me.Width / 2)

        CheckForNewVersionOfDITATools(Application.ProductVersion, _
        "http://docs.example/Help/SelvoTix_Tools/RalleVan/release/setup.exe", _
        "http://docs.example/Help/SelvoTix_Tools/RalleVan/release/versioninfo.txt", _
        "C:\temp\versioninfo.txt")
    End Sub

    Private Sub CheckForNewVersionOfDITATools(ByRef currentVersion As String, ByRef newVersionDownloadLink As String, ByRef versionInfoLink As String, ByRef versionInfoDownloadLocation As String)
        On Error GoTo ErrorHandler
        Dim vTemp As String
        ' Download file from link to location before reading
        My.Computer.Network.DownloadFile(versionInfoLink, versionInfoDownloadLocation, Nothing, Nothing, False, 100000, True)

        Using mySR As System.IO.StreamReader = New System.IO.StreamReader(versionInfoDownloadLocation)
            Do
                vTemp = mySR.ReadLine()

                If Not vTemp = currentVersion And Not vTemp = "" Then
                    lblMessage.Text = "New version available:" & vTemp & vbCrLf & "Do you wish to download it?"
                    picProgress.Visible = False ' Hide the progress bar
                    Dim strMessage As String = "New version available: " & vTemp & vbCrLf & _
                    "Do you wish to download it?"
                    If MsgBox(strMessage, vbYesNo) = vbYes Then ' Ask for a target folder if user says Yes to the above question
                        Dim folderDlg As New FolderBrowserDialog 'Define a new FolderBrowserDialog object
                        folderDlg.ShowDialog()
                        If Not folderDlg.SelectedPath() = "" Then
                            My.Computer.Network.DownloadFile(newVersionDownloadLink, folderDlg.SelectedPath & "\program" & vTemp.Replace(".", "_") & ".exe") 'Download the newer version from the link to local path provided above
                        End If
                    End If
                ElseIf vTemp = currentVersion Then
                    lblMessage.Text = "Congratulations!" & vbCrLf & "You currently have the latest version" & vbCrLf & " of SelvoTix DITA Tools!"
                    picProgress.Visible = False 'Hide the progress bar
                    btnClose.Visible = True
                End If
            Loop Until vTemp Is Nothing
        End Using
        My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation) 'Delete the temporary file just downloaded to read the version information 
ErrorHandler:
        Select Case Err.Number
            Case 0, 20, 53
                Resume Next
            Case 5
                MsgBox("Timeout connecting to server. Please try again later." & vbCrLf & vbCrLf & _
                "If this error persists, please contact Alex Sample.")
            Case 57
                My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)
                Resume Next
            Case Else
                MsgBox(Err.Number & ": " & Err.Description & vbCrLf & vbCrLf & _
                "If this error persists, please contact Alex Sample and provide the error number and description.")
        End Select
        If Err.Number <> 0 Then lblMessage.Text = "Checking for new version failed."
        picProgress.Visible = False
        btnClose.Visible = True


    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class

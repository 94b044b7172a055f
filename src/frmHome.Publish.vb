Imports System.ComponentModel
Imports System.IO

Partial Public Class frmHome

    ''' <summary>
    ''' Archives the chosen target folder into a timestamped zip, clears it, then copies the
    ''' source folder's files and subfolders into it. Any error jumps to ErrorHandler. e.Argument
    ''' holds the focused profile row and the profile name box, read on the UI thread by
    ''' btnProfileGo_Click; controls are set through Invoke, on the thread that owns them.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        On Error GoTo ErrorHandler
        Invoke(Sub(f As Form) f.Cursor = Cursors.WaitCursor, Me)
        Invoke(Sub(c As Control) c.Visible = True, ProgressBar1)
        Dim ProfileSourceLoc As String
        Dim ProfileZipContent As String
        ' With no focused row this raises error 91, which ErrorHandler reports as a missing
        ' profile selection.
        ProfileSourceLoc = e.Argument(0).SubItems(1).Text
        ProfileZipContent = ""
        Dim sourceDirectory As New System.IO.DirectoryInfo(ProfileSourceLoc)
        ' Minute resolution, so two publishes of one profile within the same minute produce
        ' the same zip name.
        Dim dtNowFormat As String = System.DateTime.Now.ToString("yyyyMMdd-HHmm")
        ' ZipArchiveLocation is joined without a separator, so it must end with one.
        Dim zipFileName As String = My.Settings.ZipArchiveLocation & e.Argument(1) & "_" & dtNowFormat & ".zip"
        If chkStaging.Checked Then
            ProfileZipContent = e.Argument(0).SubItems(2).Text
        End If
        ' Checked after staging, so production wins when both boxes are ticked.
        If chkProduction.Checked Then
            ProfileZipContent = e.Argument(0).SubItems(3).Text
        End If
        If chkProduction.Checked = False And chkStaging.Checked = False Then
            Dim msg, title As String
            msg = "You must select to publish to Staging or Production."
            title = "Publishing Assistant"
            MsgBox(msg, MsgBoxStyle.Exclamation, title)
            Invoke(Sub(f As Form) f.Cursor = Cursors.Default, Me)
            e.Cancel = True
            Exit Sub
        End If
        BackgroundWorker3.ReportProgress(35)

        Invoke(Sub(c As Control) c.Text = "Archiving existing published content... please wait.", lblPublishProgress)
        If Not System.IO.Directory.Exists(My.Settings.ZipArchiveLocation) Then
            System.IO.Directory.CreateDirectory(My.Settings.ZipArchiveLocation)
        End If
        ' The archive is made before the target is cleared; if zipping fails, the clear below
        ' does not run.
        System.IO.Compression.ZipFile.CreateFromDirectory(ProfileZipContent, zipFileName)
        Invoke(Sub(c As Control) c.Text = "Finsihed archiving... publishing new content...", lblPublishProgress)
        Invoke(Sub(c As Control) c.Text = "Archiving existing content...", lblProgressPercent)
        BackgroundWorker3.ReportProgress(50)
        DeleteDirectory(ProfileZipContent)
        BackgroundWorker3.ReportProgress(60)
CopyContent:
        'Loop through copying content to the destination web server.
        If Not Directory.Exists(ProfileZipContent) Then
            System.IO.Directory.CreateDirectory(ProfileZipContent)
        End If
        ' Overwrite is on for both files and folders, so existing names in the target are
        ' replaced.
        For Each fi As System.IO.FileSystemInfo In sourceDirectory.GetFileSystemInfos()
            Dim dest As String = Path.Combine(ProfileZipContent, fi.Name)
            ' now check whether its a file or a folder and take action accordingly
            If TypeOf fi Is System.IO.FileInfo Then System.IO.File.Copy(fi.FullName, dest, True) Else My.Computer.FileSystem.CopyDirectory(fi.FullName, dest, True)
        Next
        Invoke(Sub(c As Control) c.Visible = False, lblPublishProgress)
        BackgroundWorker3.ReportProgress(100)

' Normal completion also falls through to here, with Err.Number 0.
ErrorHandler:
        Select Case Err.Number
            Case 0, 20
                Resume Next
            ' Only asked when zip output is ticked and the target folder is missing, so there is
            ' nothing to archive; choosing Yes resumes copying at CopyContent, which creates it.
            Case 76
                If chkZipOutput.Checked And Not Directory.Exists(ProfileZipContent) Then
                    Dim style As MsgBoxStyle
                    Dim title, msg As String
                    Dim mymsg As MsgBoxResult
                    msg = "Your selected output folder (" & ProfileZipContent & ") could not be located for archiving." & vbCrLf & "Do you want to continue?"
                    title = "Zip Archive - Location not found"
                    style = MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical
                    mymsg = MsgBox(msg, style, title)
                    If mymsg = vbYes Then
                        'Automatically go to the next pass ignoring the error.
                        DeleteDirectory(ProfileZipContent)
                        Resume CopyContent
                    ElseIf mymsg = vbNo Then
                        e.Cancel = True
                    End If
                Else
                    MsgBox(Err.Number & ": " & Err.Description, MsgBoxStyle.OkOnly)
                    e.Cancel = True
                End If
            Case 91
                Dim style As MsgBoxStyle
                Dim title, msg As String
                Dim mymsg As MsgBoxResult
                msg = "You must select a profile."
                title = "Publishing Assistant"
                style = MsgBoxStyle.OkOnly
                mymsg = MsgBox(msg, style, title)
                e.Cancel = True
                If mymsg = vbOK Then
                End If
            Case Else
                MsgBox(Err.Number & ": " & Err.Description, MsgBoxStyle.OkOnly)
                e.Cancel = True
                Exit Select
        End Select
    End Sub

    Private Sub BackgroundWorker3_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker3.RunWorkerCompleted
        'Alert the user that the process is complete.
        Dim strProfile As String = txtProfileName1.Text
        Dim strTargetLoc As String = ""
        If chkStaging.Checked Then
            strTargetLoc = txtProfileStagingLoc1.Text
        ElseIf chkProduction.Checked Then
            strTargetLoc = txtProfilePubLoc1.Text
        End If
        ' Hides the progress bar and, below, resets the cursor set at the start of DoWork.
        ProgressBar1.Visible = False
        If Not e.Cancelled Then MsgBox(strProfile & " has been successfully published to: " & vbCrLf & strTargetLoc & "!", MsgBoxStyle.OkOnly)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BackgroundWorker3_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker3.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage

    End Sub

End Class

' Copies a DITA map and the files it references from a development folder into a content-load
' folder, and records the result of each copy. The user picks the map and the development folder,
' and both paths are kept in My.Settings. The collect button clears the lists and grid and starts
' BackgroundWorker1. Its DoWork copies the concept, task, topic and reference files named by the
' map's href attributes, then reads each of those files for image hrefs and copies the images too.
' Each outcome goes into ListView1 and DataGridView1, and the grid becomes a dated CSV log that
' the log button opens afterwards.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms
Imports System.Windows.Forms.ColumnClickEventArgs
Imports System.Xml
Imports Microsoft.Win32

Public Class frmContentCrawler
    ''' <summary>
    ''' Root for every copy destination (maps, concepts, tasks, topics, references, images). It is
    ''' read from frmHome's text box once, when this form is created, so later edits on that form do
    ''' not reach it. The log file and the open-folder option use My.Settings.ContentLoadLocation
    ''' instead.
    ''' </summary>
    Public ContentLoadLocation As String = frmHome.txtLocationOfConvertFiles.Text

    ''' <summary>
    ''' Opens and closes the chosen file only to get a stream, then puts the name in txtDitamap.
    ''' That raises TextChanged, which saves the path to settings.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Dim myStream As System.IO.Stream
        myStream = OpenFileDialog1.OpenFile()
        txtDitamap.Text = OpenFileDialog1.FileName
        If (myStream IsNot Nothing) Then
            myStream.Close()
        End If
    End Sub

    ''' <summary>
    ''' The dialog starts in the saved development folder when one is set, else at the drive root.
    ''' The dialog's FileOk handler fills in the map path.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.OpenFileDialog1.Title = "Please Select a Ditamap"
        Me.OpenFileDialog1.Filter = "Ditamap Files|*.ditamap"
        Me.OpenFileDialog1.FileName = ""
        If Not txtDevFolder.Text = "" Then
            OpenFileDialog1.InitialDirectory = txtDevFolder.Text
        Else
            OpenFileDialog1.InitialDirectory = "C:\"
        End If
        Me.OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' cbOpenContentLoadFolder stays disabled until a run finishes. So the folder is opened with
    ''' its default shell handler only after a completed run.
    ''' </summary>
    Private Sub frmContentCrawler_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If cbOpenContentLoadFolder.Checked Then
            Process.Start(My.Settings.ContentLoadLocation)
        End If
    End Sub

    ''' <summary>
    ''' 590 is the collapsed width. PictureBox1_Click switches between this and 1170 to show or hide
    ''' the wider layout.
    ''' </summary>
    Private Sub frmContentCrawler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Size = New System.Drawing.Size(590, 477)
        picWait.Visible = False
        lblWait.Visible = False
        lblProcessingDetails.Visible = False
        Label4.Visible = False
        btnSaveLog.Enabled = False
        txtDevFolder.Text = My.Settings.DevFolderLocation
        cbOpenContentLoadFolder.Enabled = False
        ' A single full-width column lets each path use the whole list width.
        ListView1.Columns(0).Width = ListView1.Width
        Me.CenterToParent()

    End Sub

    ''' <summary>
    ''' Only checks that a map is chosen and resets the output views; all file work runs on
    ''' BackgroundWorker1. Errors raised in this method go to ErrHandler, where codes other than
    ''' those listed only show their number.
    ''' </summary>
    Private Sub btnCollectContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollectContent.Click
        On Error GoTo ErrHandler

        If txtDitamap.Text = "" Then
            MsgBox("You must first select a Ditamap.", vbExclamation)
        Else
            'Make wait area visible
            picWait.Visible = True
            lblWait.Visible = True
            lblProcessingDetails.Visible = True
            ' ListView2 is cleared as well, because DoWork fills it from ListView1 and appends
            ' rather than replacing.
            ListView1.Items.Clear()
            ListView2.Items.Clear()
            DataGridView1.Rows.Clear()
            'Run background worker 
            BackgroundWorker1.RunWorkerAsync()
        End If

        Exit Sub
ErrHandler:
        Select Case Err.Number
            Case 20 '"Resume without Error"
                Resume Next
            Case 53 '"File not Found"
                MsgBox(Err.Description)
                Exit Sub
            Case 57
                MsgBox("Cannot copy the ditamap to the ContentLoad folder. A file with the same name already exists.", vbExclamation)
                Exit Sub
            Case Else
                MsgBox(Err.Number)
        End Select
    End Sub

    ''' <summary>
    ''' Saving on each change keeps the last map path across sessions, whether it was typed or set
    ''' by the dialog.
    ''' </summary>
    Private Sub txtDitamap_TextChanged(sender As Object, e As EventArgs) Handles txtDitamap.TextChanged
        My.Settings.DitamapLocation = txtDitamap.Text
    End Sub

    'Trying to show the ditamap text box content if saved in the settings
    Private Sub gbDitamap_Enter(sender As Object, e As EventArgs)
        If Not My.Settings.DitamapLocation = "" Then
            txtDitamap.Text = My.Settings.DitamapLocation
        End If
    End Sub


    'Copy files, move to preferred location
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' Any failing statement is skipped and the run carries on, so one bad file does not stop
        ' the crawl. A failed copy shows in its row; Err keeps the last error since then for the
        ' message box at the end. Controls are reached through Invoke, on the thread that owns them,
        ' and handed to each lambda, as On Error allows no lambda that captures the form; the log
        ' reads the finished grid.
        On Error Resume Next

        Dim source As String = CStr(Invoke(Function(t As TextBox) t.Text, txtDitamap))
        ' GetFileInfo supplies the bare file name. For example, "D:\dev\maps\guide.ditamap" gives
        ' "guide.ditamap", which is copied to "<ContentLoad>\maps\guide.ditamap".
        Dim fInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(source)

        Dim filepath As String = ""
        Dim newpath As String = ""
        Dim relativePath As String = ""
        Dim ditamapName As String = fInfo.Name
        Dim DestinationPathAndName As String = ContentLoadLocation & "\maps\" & ditamapName

        Dim DevFolderLocation As String = CStr(Invoke(Function(t As TextBox) t.Text, txtDevFolder))
        Dim currentPath As String = ""

        Invoke(Sub(l As Label) l.Text = "Processing DITAMAP...", lblProcessingDetails)

        'Copy ditamap to preferred location
        My.Computer.FileSystem.CopyFile(source, DestinationPathAndName)

        Invoke(Sub(f As Form) f.Cursor = Cursors.WaitCursor, Me)

        'Create an instance of XmlTextReader
        Dim reader As New XmlTextReader(source)
        ' Setting the resolver to Nothing stops the reader from fetching any DTD or external
        ' entity that the map refers to.
        reader.XmlResolver = Nothing

        'Read the file using the Read method
        While reader.Read
            ' Only elements are examined. Text and end elements fall through with no action.
            Select Case reader.NodeType
                Case XmlNodeType.Element
                    If reader.HasAttributes Then
                        ' Every attribute of every element is visited, but only those named
                        ' exactly "href" are used, whatever element holds them.
                        While reader.MoveToNextAttribute
                            If reader.Name = "href" Then
                                filepath = reader.Value

                                ' The label changes for every href, whether or not the path
                                ' matches the folder checks below.
                                Invoke(Sub(l As Label) l.Text = "Processing DITAMAP... copying topicrefs...", lblProcessingDetails)

                                ' The four folder checks are separate Ifs rather than ElseIf. An
                                ' href is handled by each check whose marker it contains.
                                If filepath.Contains("../concepts/") Then

                                    ' For example, "../concepts/sub/a.dita" gives relativePath
                                    ' "sub/a.dita", newpath "<Dev>/concepts/sub/a.dita" and
                                    ' currentPath "<ContentLoad>\concepts\sub/a.dita". Only
                                    ' references written in this relative form match.
                                    relativePath = filepath.Replace("../concepts/", "")

                                    newpath = (DevFolderLocation & "/" & filepath.Replace("../", ""))
                                    currentPath = ContentLoadLocation & "\concepts\" & relativePath
                                    ' "Processed" records that the source file was copied. A CopyFile
                                    ' error on the next line is skipped by Resume Next and the row
                                    ' is added as "Not copied".
                                    If My.Computer.FileSystem.FileExists(newpath) Then
                                        Err.Clear()
                                        My.Computer.FileSystem.CopyFile(newpath, currentPath)
                                        ' The backslash form is what the list and grid show. The
                                        ' second pass also opens this text as a file path, so the
                                        ' development-folder source is read, not the copy.
                                        newpath = newpath.Replace("/", "\")
                                        Invoke(Sub(l As ListView, p As String) l.Items.Add(p), ListView1, newpath)
                                        Invoke(Sub(g As DataGridView, s As String, p As String) g.Rows.Add(s, p), DataGridView1, If(Err.Number = 0, "Processed", "Not copied"), newpath)
                                    Else
                                        Invoke(Sub(l As ListView, p As String) l.Items.Add("File not found..." & p), ListView1, newpath)
                                        Invoke(Sub(g As DataGridView, p As String) g.Rows.Add("File not found", p), DataGridView1, newpath)
                                    End If

                                End If


                                Invoke(Sub(l As Label) l.Text = "Processing DITAMAP... copying tasks...", lblProcessingDetails)

                                ' Same steps as the concepts branch. For example,
                                ' "../tasks/t1.dita" is copied from "<Dev>/tasks/t1.dita" to
                                ' "<ContentLoad>\tasks\t1.dita".
                                If filepath.Contains("../tasks/") Then

                                    relativePath = filepath.Replace("../tasks/", "")

                                    newpath = (DevFolderLocation & "/" & filepath.Replace("../", ""))
                                    currentPath = ContentLoadLocation & "\tasks\" & relativePath
                                    If My.Computer.FileSystem.FileExists(newpath) Then
                                        Err.Clear()
                                        My.Computer.FileSystem.CopyFile(newpath, currentPath)
                                        newpath = newpath.Replace("/", "\")
                                        Invoke(Sub(l As ListView, p As String) l.Items.Add(p), ListView1, newpath)
                                        Invoke(Sub(g As DataGridView, s As String, p As String) g.Rows.Add(s, p), DataGridView1, If(Err.Number = 0, "Processed", "Not copied"), newpath)
                                    Else
                                        Invoke(Sub(l As ListView, p As String) l.Items.Add("File not found..." & p), ListView1, newpath)
                                        Invoke(Sub(g As DataGridView, p As String) g.Rows.Add("File not found", p), DataGridView1, newpath)
                                    End If

                                End If

                                Invoke(Sub(l As Label) l.Text = "Processing DITAMAP... copying topics...", lblProcessingDetails)

                                ' Same steps as the concepts branch, with "../topics/" and the
                                ' topics destination folder.
                                If filepath.Contains("../topics/") Then

                                    relativePath = filepath.Replace("../topics/", "")

                                    newpath = (DevFolderLocation & "/" & filepath.Replace("../", ""))
                                    currentPath = ContentLoadLocation & "\topics\" & relativePath
                                    If My.Computer.FileSystem.FileExists(newpath) Then
                                        Err.Clear()
                                        My.Computer.FileSystem.CopyFile(newpath, currentPath)
                                        newpath = newpath.Replace("/", "\")
                                        Invoke(Sub(l As ListView, p As String) l.Items.Add(p), ListView1, newpath)
                                        Invoke(Sub(g As DataGridView, s As String, p As String) g.Rows.Add(s, p), DataGridView1, If(Err.Number = 0, "Processed", "Not copied"), newpath)
                                    Else
                                        Invoke(Sub(l As ListView, p As String) l.Items.Add("File not found..." & p), ListView1, newpath)
                                        Invoke(Sub(g As DataGridView, p As String) g.Rows.Add("File not found", p), DataGridView1, newpath)
                                    End If

                                End If

                                Invoke(Sub(l As Label) l.Text = "Processing DITAMAP... copying references...", lblProcessingDetails)

                                ' Same steps as the concepts branch, with "../references/" and the
                                ' references destination folder.
                                If filepath.Contains("../references/") Then

                                    relativePath = filepath.Replace("../references/", "")

                                    newpath = (DevFolderLocation & "/" & filepath.Replace("../", ""))
                                    currentPath = ContentLoadLocation & "\references\" & relativePath
                                    If My.Computer.FileSystem.FileExists(newpath) Then
                                        Err.Clear()
                                        My.Computer.FileSystem.CopyFile(newpath, currentPath)
                                        newpath = newpath.Replace("/", "\")
                                        Invoke(Sub(l As ListView, p As String) l.Items.Add(p), ListView1, newpath)
                                        Invoke(Sub(g As DataGridView, s As String, p As String) g.Rows.Add(s, p), DataGridView1, If(Err.Number = 0, "Processed", "Not copied"), newpath)
                                    Else
                                        Invoke(Sub(l As ListView, p As String) l.Items.Add("File not found..." & p), ListView1, newpath)
                                        Invoke(Sub(g As DataGridView, p As String) g.Rows.Add("File not found", p), DataGridView1, newpath)
                                    End If

                                End If

                            End If

                        End While
                    End If

                Case XmlNodeType.Text

                Case XmlNodeType.EndElement

            End Select
        End While
        reader.Close()

        ' Snapshots the map-level entries into ListView2 before the image pass. Images found below
        ' are added only to ListView1, so image files are never themselves scanned for further
        ' hrefs.
        Invoke(Sub(list1 As ListView, list2 As ListView)
                   For Each item As ListViewItem In list1.Items
                       list2.Items.Add(item.Text)
                   Next
               End Sub, ListView1, ListView2)

        ' The items are turned into an array on the UI thread. The loop then works on this fixed
        ' copy while ListView1 keeps growing.
        For Each item As ListViewItem In CType(Invoke(Function(l As ListView) l.Items.Cast(Of ListViewItem).ToArray(), ListView2), ListViewItem())
            Dim linePath As String = item.Text

            ' Each copied entry's text is opened as an XML file. The entries listed as
            ' "File not found..." hold no file to open.
            If linePath.StartsWith("File not found...") Then Continue For
            ' A new reader is used for each listed file, again with no resolver, and it is closed
            ' after its loop ends.
            Dim topicReader As New XmlTextReader(linePath)
            topicReader.XmlResolver = Nothing

            While topicReader.Read
                Select Case topicReader.NodeType
                    Case XmlNodeType.Element
                        If topicReader.HasAttributes Then
                            While topicReader.MoveToNextAttribute
                                If (topicReader.Name) = "href" Then
                                    filepath = topicReader.Value

                                    Invoke(Sub(l As Label) l.Text = "Processing CONCEPTS... identifying and copying images...", lblProcessingDetails)

                                    'Check to see if image has been referenced
                                    If filepath.Contains("../images/") Then

                                        relativePath = filepath.Replace("../images/", "")

                                        newpath = (DevFolderLocation & "/" & filepath.Replace("../", ""))
                                        currentPath = ContentLoadLocation & "\images\" & relativePath
                                        If My.Computer.FileSystem.FileExists(newpath) Then
                                            Err.Clear()
                                            My.Computer.FileSystem.CopyFile(newpath, currentPath)
                                            newpath = newpath.Replace("/", "\")
                                            Invoke(Sub(l As ListView, p As String) l.Items.Add(p), ListView1, newpath)
                                            Invoke(Sub(g As DataGridView, s As String, p As String) g.Rows.Add(s, p), DataGridView1, If(Err.Number = 0, "Processed", "Not copied"), newpath)
                                        Else
                                            Invoke(Sub(l As ListView, p As String) l.Items.Add("File not found..." & p), ListView1, newpath)
                                            Invoke(Sub(g As DataGridView, p As String) g.Rows.Add("File not found", p), DataGridView1, newpath)
                                        End If

                                    End If

                                End If

                            End While
                        End If
                End Select
            End While
            topicReader.Close()

        Next

        'Write the log file
        Dim theLogDestinationPath As String = My.Settings.ContentLoadLocation
        ' The first CSV line is the grid's column headers in display order. Each later line is one
        ' grid row.
        Dim lines() As String = (From header As DataGridViewColumn In DataGridView1.Columns
                                 Select header.HeaderText).ToArray()
        ' The placeholder row for new entries is skipped, and empty cells are written as empty
        ' strings so String.Join has no Nothing to handle.
        Dim rows = From row As DataGridViewRow In DataGridView1.Rows
                   Where Not row.IsNewRow
                   Select Array.ConvertAll(row.Cells.Cast(Of DataGridViewCell)().ToArray(),
                                           Function(cell As DataGridViewCell) If(cell.Value IsNot Nothing, cell.Value.ToString(), ""))

        ' DateString yields the current date, so the name is "ContentPrepLog_" plus today's date.
        ' A second run on the same day writes over that day's log.
        Using file As New IO.StreamWriter(theLogDestinationPath & "\ContentPrepLog_" & DateString & ".csv")
            file.WriteLine(String.Join(",", lines))
            For Each row In rows
                file.WriteLine(String.Join(",", row))
            Next
        End Using

        ' The final UI reset also enables the log button and the open-folder option, which Load
        ' left disabled.
        Invoke(Sub(f As Form) f.Cursor = Cursors.Default, Me)
        Invoke(Sub(c As Control) c.Visible = False, picWait)
        Invoke(Sub(c As Control) c.Text = "Process complete!", lblWait)
        Invoke(Sub(c As Control) c.Visible = False, lblProcessingDetails)
        Invoke(Sub(c As Control) c.Enabled = True, btnSaveLog)
        Invoke(Sub(c As Control) c.Enabled = True, cbOpenContentLoadFolder)
        If Err.Number = 0 Then
            MsgBox("Process complete!", vbInformation)
        Else
            MsgBox(Err.Number & ": " & Err.Description)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the log name from today's date, so it finds the file written by a run on the same
    ''' day.
    ''' </summary>
    Private Sub btnSaveLog_Click(sender As Object, e As EventArgs) Handles btnSaveLog.Click
        Dim logFileLocation As String = My.Settings.ContentLoadLocation & "\ContentPrepLog_" & DateString & ".csv"

        System.Diagnostics.Process.Start(logFileLocation)
    End Sub

    ''' <summary>
    ''' Writes one line per item: the item text, then each subitem after ":::". An item with no
    ''' subitems, as ListView1's entries are here, gives just its text. The file is then opened with
    ''' its default program.
    ''' </summary>
    Private Sub SaveToTextFile(ByVal LV As ListView, ByVal FilePathAndName As String)
        Dim SW As New StreamWriter(FilePathAndName)

        For I = 0 To LV.Items.Count - 1
            SW.Write(LV.Items(I).Text)

            For II = 1 To LV.Items(I).SubItems.Count - 1

                SW.Write(":::" & LV.Items(I).SubItems(II).Text)

            Next

            SW.Write(Environment.NewLine)

        Next

        ' The writer must be closed first so that its buffered text is in the file before another
        ' program opens it.
        SW.Close()
        Process.Start(FilePathAndName)
    End Sub

    Private Sub btnBrowseDevFolder_Click(sender As Object, e As EventArgs) Handles btnBrowseDevFolder.Click
        ' Sets the text box back to left-aligned black text whenever the user browses.
        With txtDevFolder
            .TextAlign = HorizontalAlignment.Left
            .ForeColor = Color.Black
        End With

        Dim fd As New FolderBrowserDialog
        fd.RootFolder = Environment.SpecialFolder.Desktop

        ' The browser starts at the current folder when one is set, else at the drive root.
        If txtDevFolder.Text = "" Then
            fd.SelectedPath = "C:\"
        Else
            fd.SelectedPath = txtDevFolder.Text
        End If

        fd.Description = "Select the location of the TFS Dev folder"

        If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtDevFolder.Text = fd.SelectedPath
        End If

        ' Saved even when the dialog is cancelled. The text box is unchanged in that case, so the
        ' setting keeps its value.
        My.Settings.DevFolderLocation = txtDevFolder.Text

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub btnSort_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListView1.ColumnClick
        If e.Column = 0 Then

            ' The first click sorts descending, and later clicks alternate between descending and
            ' ascending.
            If ListView1.Sorting <> SortOrder.Descending Then
                ListView1.Sorting = SortOrder.Descending

            ElseIf ListView1.Sorting <> SortOrder.Ascending Then
                ListView1.Sorting = SortOrder.Ascending
            End If
        End If


    End Sub

    ''' <summary>
    ''' The hover background and hand cursor are undone in MouseLeave. Both handlers set the form's
    ''' cursor, not the button's.
    ''' </summary>
    Private Sub btnCollectContent_MouseEnter(sender As Object, e As EventArgs) Handles btnCollectContent.MouseEnter
        btnCollectContent.BackgroundImage = My.Resources.GoButtonBG_Hover
        Cursor = Cursors.Hand
    End Sub

    Private Sub btnCollectContent_MouseLeave(sender As Object, e As EventArgs) Handles btnCollectContent.MouseLeave
        btnCollectContent.BackgroundImage = My.Resources.GoButtonBG
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Switches between the 590-wide and 1170-wide layouts. Any other size, such as after a manual
    ''' resize, expands to the wide one.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        If Me.Size = New System.Drawing.Size(1170, 477) Then
            Me.Size = New System.Drawing.Size(590, 477)
        Else
            Me.Size = New System.Drawing.Size(1170, 477)
        End If
    End Sub

    ''' <summary>
    ''' Exports ListView1, including entries added by the image pass, as a dated .txt file beside
    ''' the CSV log.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim theLogDestinationPath As String = My.Settings.ContentLoadLocation

        SaveToTextFile(ListView1, theLogDestinationPath & "\ContentPrepLog_" & DateString & ".txt")
    End Sub
End Class

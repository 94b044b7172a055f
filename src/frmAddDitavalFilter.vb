' Fills two list boxes from plain-text lists downloaded over HTTP, then turns the user's
' radio-button and list choice into one colored row on the home form's filter list. Load always
' fetches products, but fetches audiences only when a registry value is absent. The Add handler
' builds a four-slot string array of action, attribute and value, checks it, and passes it to the
' shared home form held since construction. The handler relies on its error handler to skip
' failing lines and then checks for the values those lines left unset.
Imports System.Net
Imports System.IO

Public Class frmAddDitavalFilter
    ''' <summary>
    ''' Home form whose lvFilters receives each added row; set once by the constructor.
    ''' </summary>
    Dim _frmHome As frmHome

    Public Sub New(ByVal frmHome As frmHome)
        InitializeComponent()
        _frmHome = frmHome
    End Sub

    Private Sub frmAddDitavalFilter_Load(sender As Object, e As EventArgs) Handles Me.Load
        OpenProductList()
        ' The audience download runs only when DitavalAudience is missing under this key, so with
        ' the value present lbAudience gets nothing from this form.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\SelvoTix DITA Tools", "DitavalAudience", Nothing) Is Nothing Then
            OpenAudienceList()
        End If

        Me.CenterToParent()
        ' Restores the normal cursor once the blocking downloads have finished.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub OpenProductList()
        Dim wrProduct As HttpWebRequest = DirectCast(WebRequest.Create("http://documentation.example/Help/RalleVan/runtime_resources/products.txt"), HttpWebRequest)
        Dim wResponse As HttpWebResponse = (CType(wrProduct.GetResponse(), HttpWebResponse))
        Dim sr As New StreamReader(wResponse.GetResponseStream())

        ' Each line of the response becomes one list item, kept in file order, blank lines
        ' included.
        While sr.EndOfStream = False
            lbProduct.Items.Add(sr.ReadLine())
        End While
        wResponse.Close()
    End Sub

    Private Sub OpenAudienceList()
        Dim wrAudience As HttpWebRequest = DirectCast(WebRequest.Create("http://documentation.example/Help/RalleVan/runtime_resources/audience.txt"), HttpWebRequest)
        Dim wResponse As HttpWebResponse = (CType(wrAudience.GetResponse(), HttpWebResponse))
        Dim sr As New StreamReader(wResponse.GetResponseStream())

        While sr.EndOfStream = False
            lbAudience.Items.Add(sr.ReadLine())
        End While
        wResponse.Close()
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        On Error GoTo errHandler

        ' An upper bound of 3 gives four slots, 0 to 3. Slot 3 is never assigned and stays
        ' Nothing.
        Dim fields As String() = New String(3) {}

        If Me.rbIncludeProduct.Checked Then
            fields(0) = "include"
        ElseIf Me.rbExcludeProduct.Checked Then
            fields(0) = "exclude"
        ElseIf Me.rbIncludeAudience.Checked Then
            fields(0) = "include"
        ElseIf Me.rbExcludeAudience.Checked Then
            fields(0) = "exclude"
        End If

        ' With no radio button checked, fields(0) is Nothing, which equals neither word, so the
        ' message shows and nothing is added.
        If Not fields(0) = "include" And Not fields(0) = "exclude" Then
            MsgBox("You must select to include or exclude your selection. Please try again.")
            Exit Sub
        Else
            If Me.rbIncludeProduct.Checked Or Me.rbExcludeProduct.Checked Then
                fields(1) = "product"
                fields(2) = Me.lbProduct.SelectedItem.ToString
            ElseIf Me.rbIncludeAudience.Checked Or Me.rbExcludeAudience.Checked Then
                fields(1) = "audience"
                fields(2) = Me.lbAudience.SelectedItem.ToString
            End If
            ' With nothing selected in the list, the error 91 above leaves the value unset.
            If fields(2) Is Nothing Then
                MsgBox("You must select a " & fields(1) & " to include or exclude. Please try again.")
                Exit Sub
            End If

            ' The array becomes the item text followed by its subitems, for example include,
            ' product, then the chosen value.
            Dim lvItem As New ListViewItem(fields)
            If fields(0) = "include" Then
                lvItem.BackColor = Color.LightGreen
            ElseIf fields(0) = "exclude" Then
                lvItem.BackColor = Color.LightPink
            End If

            _frmHome.lvFilters.Items.Add(lvItem)
            ' Omitting the key removes the whole section with all its values.
            DeleteSetting("SelvoTix DITA Tools", "DitavalProducts", Nothing)
            Me.Close()
            Exit Sub
        End If

errHandler:
        ' Resume Next carries on with the statement after the one that failed. This is how the
        ' null checks above get to run.
        Select Case Err.Number
            Case 0, 5, 20, 91
                Resume Next
            Case Else
                ' Any other error is shown and the form stays open without adding a row.
                MsgBox(Err.Number & ": " & Err.Description)
                Exit Sub
        End Select
    End Sub

    Private Sub rbInclude_CheckedChanged(sender As Object, e As EventArgs) Handles rbIncludeProduct.CheckedChanged

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class

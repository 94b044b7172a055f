''' <summary>
''' Answers the modal boxes that a test opens: each step is the text of the button to press, or a
''' Sub that handles the open dialog itself. The message of each answered box is kept in Seen.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly steps As Queue(Of Object)
    Private WithEvents timer As New Timer With {.Interval = 50}

    Public Sub New(ParamArray steps() As Object)
        Me.steps = New Queue(Of Object)(steps)
        timer.Start()
    End Sub

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        If steps.Count = 0 Then Return
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not box.Modal Then Continue For
            Dim field = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim message As String = If(field Is Nothing, box.Text, CStr(field.GetValue(box)))
            If TypeOf steps.Peek() Is String Then
                Dim button = Buttons(box).FirstOrDefault(Function(b) b.Text.Replace("&", "") = CStr(steps.Peek()))
                If button Is Nothing Then Continue For
                steps.Dequeue()
                Seen.Add(message)
                button.PerformClick()
            Else
                Dim handle As Action(Of Form) = CType(steps.Dequeue(), Action(Of Form))
                Seen.Add(message)
                handle(box)
            End If
            Return
        Next
    End Sub

    Public Shared Function Buttons(parent As Control) As IEnumerable(Of Button)
        Dim found As New List(Of Button)
        For Each child As Control In parent.Controls
            If TypeOf child Is Button Then found.Add(CType(child, Button))
            found.AddRange(Buttons(child))
        Next
        Return found
    End Function

    ''' <summary>Pumps messages until the condition holds or ten seconds pass.</summary>
    Public Shared Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim limit = DateTime.Now.AddSeconds(10)
        Do Until condition() OrElse DateTime.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub

End Class

''' <summary>
''' A BackgroundWorker whose DoWork runs on the thread that made it. The program's workers touch
''' controls and show message boxes from DoWork, and mono's display code cannot take two threads
''' at once; a test puts this worker in the form's WithEvents field, which keeps its handlers.
''' </summary>
Public Class UiThreadWorker
    Inherits ComponentModel.BackgroundWorker

    Private ReadOnly ui As Threading.SynchronizationContext = Threading.SynchronizationContext.Current

    Protected Overrides Sub OnDoWork(e As ComponentModel.DoWorkEventArgs)
        ui.Send(Sub(state) RunHere(e), Nothing)
    End Sub

    Private Sub RunHere(e As ComponentModel.DoWorkEventArgs)
        MyBase.OnDoWork(e)
    End Sub

End Class

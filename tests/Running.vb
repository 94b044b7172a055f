''' <summary>
''' Starts the program the way a user does, through its Main, and drives the window it opens.
''' </summary>
Public Module Running

    ''' <summary>
    ''' Saves the startup window (Nothing: none, as at a first start), runs Main and, inside its
    ''' message loop, hands the window it opened to the steps; then closes that window if the
    ''' steps left it open. A failure in the steps is raised again once Main has returned.
    ''' </summary>
    Public Sub RunProgram(startupForm As String, steps As Action(Of Form))
        If startupForm IsNot Nothing Then SaveSetting("SelvoTix DITA Tools", "Startup", "StartupForm", startupForm)
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       ' Main runs the default instance of the window it opens.
                                       Dim forms = RalleVan.My.MyProject.Forms
                                       Dim main As Form = If(GetSetting("SelvoTix DITA Tools", "Startup", "StartupForm", "") = "Form1", CType(forms.Form1, Form), forms.frmHome)
                                       Dim opened As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f Is main)
                                       If opened Is Nothing Then Return
                                       timer.Stop()
                                       Try
                                           steps(opened)
                                       Catch ex As Exception
                                           failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                                       End Try
                                       If Not opened.IsDisposed Then opened.Close()
                                   End Sub
            timer.Start()
            Module1.myStartupClass.Main()
        End Using
        ' Main opens the key by a name with doubled backslashes, which mono caches apart from the
        ' name SaveSetting uses; a test that later deletes the key to make a first start would
        ' still find it under Main's name. Deleting it by that name too prevents that.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\\VB and VBA Program Settings\\SelvoTix DITA Tools\\Startup", False)
        SaveSetting("SelvoTix DITA Tools", "Startup", "StartupForm", "FormHome")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Raises a control's protected On... method, as the mouse or a click would.</summary>
    Public Sub Raise(target As Control, method As String, e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>Clicks the first link of a LinkLabel.</summary>
    Public Sub ClickLink(link As LinkLabel)
        Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

End Module

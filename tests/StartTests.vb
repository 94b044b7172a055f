''' <summary>
''' Runs the program's start-up through RunProgram and records the type of the form it opens. After
''' the startup registry key is deleted, the home form opens, and by the time it opens the
''' StartupForm setting has been written as "FormHome". Passing "Form1" opens the older window
''' instead.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FirstStartCreatesTheKeyAndOpensHome()
        Scratch.NewFolder()
        Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\VB and VBA Program Settings\SelvoTix DITA Tools\Startup", False)
        Dim opened As Type = Nothing, saved As String = Nothing
        RunProgram(Nothing, Sub(form)
                                opened = form.GetType()
                                saved = GetSetting("SelvoTix DITA Tools", "Startup", "StartupForm", "")
                            End Sub)
        Assert.Equal(GetType(frmHome), opened)
        Assert.Equal("FormHome", saved)
    End Sub

    <Fact>
    Public Sub StartupFormOneOpensTheOlderWindow()
        Scratch.NewFolder()
        Dim opened As Type = Nothing
        RunProgram("Form1", Sub(form) opened = form.GetType())
        Assert.Equal(GetType(Form1), opened)
    End Sub

End Class

Imports Microsoft.Win32

Public Class StartTests

    Private Const StartupKey As String = "SOFTWARE\VB and VBA Program Settings\SelvoTix DITA Tools\Startup"

    ''' <summary>Runs the program's Main and returns the type of the window it opened.</summary>
    Private Function StartProgram() As Type
        Dim opened As Type = Nothing
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       If Application.OpenForms.Count = 0 Then Return
                                       timer.Stop()
                                       opened = Application.OpenForms(0).GetType()
                                       Application.OpenForms(0).Close()
                                   End Sub
            timer.Start()
            RalleVan.Module1.myStartupClass.Main()
        End Using
        Return opened
    End Function

    <Fact>
    Public Sub FirstStartCreatesTheKeyAndOpensHome()
        Scratch.NewFolder()
        Registry.CurrentUser.DeleteSubKeyTree(StartupKey, False)

        Assert.Equal(GetType(frmHome), StartProgram())
        Assert.Equal("FormHome", GetSetting("SelvoTix DITA Tools", "Startup", "StartupForm", ""))
    End Sub

    <Fact>
    Public Sub StartupFormOneOpensTheOlderWindow()
        Scratch.NewFolder()
        SaveSetting("SelvoTix DITA Tools", "Startup", "StartupForm", "Form1")
        Try
            Assert.Equal(GetType(Form1), StartProgram())
        Finally
            SaveSetting("SelvoTix DITA Tools", "Startup", "StartupForm", "FormHome")
        End Try
    End Sub

End Class

Imports Microsoft.Win32

Module Module1

    Public Class myStartupClass

        Shared Sub Main()
            Dim frmToLoad As String

            DoesFormKeyExist() ' check to see if our Startup key exists
            frmToLoad = GetSetting("SelvoTix DITA Tools", "Startup", "StartupForm", "") ' find out which form to start

            Select Case frmToLoad ' load the appropriate form

                Case "Form1" ' form1 was the startup form
                    Application.Run(Form1)
                Case "FormHome"
                    Application.Run(frmHome)

            End Select
            My.Settings.Save() ' keep the locations set in this run for the next start
        End Sub
    End Class

    Public Sub DITAUpdatesGroupBoxSmall()
        Form1.grpDITAOTUpdates.Size = New Size(471, 60)
    End Sub

    Public Sub DITAUpdatesGroupBoxLarge()
        Form1.grpDITAOTUpdates.Size = New Size(471, 186)
    End Sub

    ''' <summary>
    ''' Deletes the named section, or the one named key, where SaveSetting writes it, and does
    ''' nothing when that is not there.
    ''' </summary>
    Public Sub DeleteSetting(ByVal AppName As String, Optional ByVal Section As String = vbNullString, Optional ByVal Key As String = vbNullString)
        Dim path As String = "Software\VB and VBA Program Settings\" & AppName
        If Section <> "" Then path &= "\" & Section
        If Key = "" Then
            Registry.CurrentUser.DeleteSubKeyTree(path, False)
        Else
            Using sectionKey As RegistryKey = Registry.CurrentUser.OpenSubKey(path, True)
                If sectionKey IsNot Nothing Then sectionKey.DeleteValue(Key, False)
            End Using
        End If
    End Sub

    Private Sub DoesFormKeyExist()
        Dim key As String
        key = "SOFTWARE\\VB and VBA Program Settings\\SelvoTix DITA Tools\\Startup"
        ' Open the key to see if it exists, and if it doesn't set it up
        Using startupKey As RegistryKey = Registry.CurrentUser.OpenSubKey(key, True)
            If startupKey Is Nothing Then
                Registry.CurrentUser.CreateSubKey(key).Close()
                SaveSetting("SelvoTix DITA Tools", "Startup", "StartupForm", "FormHome")
            End If
        End Using

    End Sub

End Module

' Stand-in for one member of My.Computer.Network: under Mono's Visual Basic runtime,
' DownloadFile with showUI True fails in the progress dialog's constructor. This Network hands
' every download on to the runtime's own DownloadFile without that dialog.
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Network As NetworkWithoutDialog
            Get
                Return New NetworkWithoutDialog()
            End Get
        End Property
    End Class

    Friend Class NetworkWithoutDialog
        Inherits Microsoft.VisualBasic.Devices.Network

        Public Overloads Sub DownloadFile(address As String, destinationFileName As String, userName As String, password As String, showUI As Boolean, connectionTimeout As Integer, overwrite As Boolean)
            MyBase.DownloadFile(address, destinationFileName, userName, password, False, connectionTimeout, overwrite)
        End Sub
    End Class

End Namespace

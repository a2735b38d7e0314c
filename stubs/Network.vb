' Stand-in for one member of Visual Basic's run-time library: My.Computer.Network.DownloadFile.
' Mono's run-time library does not create the destination's folder, as the .NET Framework's
' does, so the first download into update\ fails. This creates the folder, then hands on to the
' run-time library's own DownloadFile.

Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property Network() As MyNetwork
            Get
                Return New MyNetwork
            End Get
        End Property
    End Class

    Friend Class MyNetwork
        Inherits Global.Microsoft.VisualBasic.Devices.Network

        Public Shadows Sub DownloadFile(ByVal address As String, ByVal destinationFileName As String, ByVal userName As String, ByVal password As String)
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(destinationFileName))
            MyBase.DownloadFile(address, destinationFileName, userName, password)
        End Sub
    End Class
End Namespace

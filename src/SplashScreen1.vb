Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Titel, Version und Copyright aus den Assemblyinformationen anzeigen
        ApplicationTitle.Text = My.Application.Info.Title
        Version.Text = "Version " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        Copyright.Text = My.Application.Info.Copyright
    End Sub

End Class

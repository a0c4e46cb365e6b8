Public NotInheritable Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Set up the dialog text at runtime according to the application's assembly information (project properties)

        ' Application title
        If My.Application.Info.Title <> "" Then
            ' An empty Title falls back to the assembly name.
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' If the application title is missing, use the application name, without the extension
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Format the version information using the text set into the Version control at design time as the
        ' formatting string.  This allows for effective localization if desired.
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)

        ' Copyright info
        Copyright.Text = My.Application.Info.Copyright

    End Sub

End Class

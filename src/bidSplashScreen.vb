Partial Public NotInheritable Class bidSplashScreen

    ''' <summary>
    ''' The designer text is the format string, so it must keep {0} and {1:00}. Version 2.3 shows as
    ''' "Version 2.03".
    ''' </summary>
    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set the version to what is in the assembly ... version information
        Me.Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        'set the copyright to what is in the application;s assembly...
        Me.Copyright.Text = My.Application.Info.Copyright
    End Sub


End Class

''' <summary>
''' Fills the About window's caption and labels from the add-in assembly's attributes when the form
''' loads, and closes the window on OK.
''' </summary>
Public NotInheritable Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The add-in's own assembly: under a host, My.Application.Info describes the host program.
        Dim info As New ApplicationServices.AssemblyInfo(GetType(AboutBox).Assembly)
        Dim applicationTitle As String
        ' With an empty Title, the assembly name is used instead, and GetFileNameWithoutExtension
        ' drops its last dotted part, so "Foo.Bar" gives "About Foo".
        If info.Title <> "" Then
            applicationTitle = info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)
        Me.LabelProductName.Text = info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", info.Version.ToString)
        Me.LabelCopyright.Text = info.Copyright
        Me.LabelCompanyName.Text = info.CompanyName
        Me.TextBoxDescription.Text = info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class

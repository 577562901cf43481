''' <summary>
''' Fills the about window's title and labels from the assembly information in My.Application.Info
''' as it loads, putting "About " before the title and "Version " before the version, and closes the
''' window on OK.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With My.Application.Info
            Me.Text = "About " & .Title
            LabelProductName.Text = .Title
            LabelVersion.Text = "Version " & .Version.ToString
            LabelCopyright.Text = .Copyright
            LabelCompanyName.Text = .CompanyName
            TextBoxDescription.Text = .Description
        End With
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class

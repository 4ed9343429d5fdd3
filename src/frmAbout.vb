''' <summary>
''' Fills the About window's caption and labels with the assembly's title and version on load.
''' </summary>
Friend Class frmAbout
    Private Sub frmAbout_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.Title
        TitleLabel.Text = My.Application.Info.Title
        VersionLabel.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub
End Class

''' <summary>
''' Shows the application's version number in the About window when it loads.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        versionLabel.Text = "Version " + My.Application.Info.Version.ToString
    End Sub
End Class

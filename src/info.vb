''' <summary>
''' Info dialog. It shows the program's title and the version of the running program.
''' </summary>
Public Class info

    Private Sub info_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub
End Class

''' <summary>
''' Fills the About window's caption, title label and version label from the application's assembly
''' information when it loads.
''' </summary>
Public Class AboutBox

    Private Sub AboutBox_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "About " & My.Application.Info.Title
        LblTitle.Text = My.Application.Info.Title
        LblVersion.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub
End Class

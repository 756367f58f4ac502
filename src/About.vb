''' <summary>
''' Shows the program's name and version, both read from My.Application.Info.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "About " & My.Application.Info.Title
        lblname.Text = My.Application.Info.Title
        lblversion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub
End Class

Public Class frmAbout

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Title, version and description are the assembly's own, set in the project file.
        lbl_title.Text = My.Application.Info.Title
        lbl_version.Text = "Version " & My.Application.Info.Version.ToString
        lbl_description.Text = My.Application.Info.Description
    End Sub
End Class

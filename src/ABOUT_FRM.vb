Public Class ABOUT_FRM
    Private Sub ABOUT_FRM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The name and version come from the assembly's own attributes.
        Me.Text = "About " & My.Application.Info.Title
        about_label.Text = My.Application.Info.Title & vbCrLf & "Version " & My.Application.Info.Version.ToString
    End Sub
End Class

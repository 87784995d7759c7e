Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The program's name, version and copyright, as its assembly states them.
        Me.Text = "About " + My.Application.Info.Title
        lblTitle.Text = My.Application.Info.ProductName
        lblVersion.Text = "Version " + My.Application.Info.Version.ToString
        lblCopyright.Text = My.Application.Info.Copyright
    End Sub

End Class

''' <summary>
''' Shows the product name, then the version number, when the dialog loads.
''' </summary>
Public Class frmVersion

    Private Sub frmVersion_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblVersion.Text = My.Application.Info.ProductName + Environment.NewLine + "Version " + My.Application.Info.Version.ToString()
    End Sub

End Class

''' <summary>
''' Fills the name label from the product name and the version label with "Version " plus the first
''' three version parts.
''' </summary>
Public Class Apropos

    Private Sub Apropos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblNom.Text = My.Application.Info.ProductName
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString(3)
    End Sub
End Class

''' <summary>
''' On load, shows the product name and version taken from the application.
''' </summary>
Public Class frmSobre

    Private Sub frmSobre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblProduto.Text = Application.ProductName & " " & Application.ProductVersion
    End Sub

End Class

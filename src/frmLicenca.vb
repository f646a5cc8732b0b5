''' <summary>
''' On load, shows from serialValido whether this installation is licensed, and shows the
''' invalid-serial message otherwise.
''' </summary>
Public Class frmLicenca

    Private Sub frmLicenca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If serialValido Then
            lblEstado.Text = "Esta instalação do " & Application.ProductName & " está licenciada."
        Else
            lblEstado.Text = MsgSerialInvalido
        End If
    End Sub

End Class

''' <summary>
''' Shows a dialog whose buttons both close it. OK first shows an information box with a support
''' email address for use when the Internet connection can't be made.
''' </summary>
Public Class frmAtualizarInternet

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        MsgBox("Caso a conexão com a Internet não seja estabelecida, email para:" + vbNewLine + "suporte@contato.example", MsgBoxStyle.Information, "Aviso...")
        Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Close()
    End Sub
End Class

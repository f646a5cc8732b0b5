''' <summary>
''' On load, shows the current serial and installation number from the shared module fields.
''' </summary>
Public Class frmSerialAtual

    Private Sub frmSerialAtual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblSerial.Text = "Serial: " & strNumeroSerial
        lblInstalacao.Text = "Número da instalação: " & strNumeroInstalacaoQuthor
    End Sub

End Class

''' <summary>
''' On load, shows the installation number and keeps the click count unchanged across
''' VerificarQuthorDll.
''' </summary>
Public Class frmObterSerial

    Private Sub frmObterSerial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strCliques As String = strCliqueCalcularJogos
        VerificarQuthorDll()
        strCliqueCalcularJogos = strCliques
        txtInstalacao.Text = strNumeroInstalacaoQuthor
    End Sub

End Class

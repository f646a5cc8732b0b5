''' <summary>Calcular Jogos and Limpar in frmMainFlow as Load builds it.</summary>
Public Class CalculoTests
    Implements IDisposable

    Public Sub New()
        EscreverResultados(3005)
        File.Delete(Path.Combine(PastaApp, "valoresQuina.txt"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        FecharJanelaPrincipal()
    End Sub

    <Fact>
    Sub SeteDezenasDao21JogosComValor()
        Dim f = AbrirJanelaPrincipal()
        Marcar(f, 1, 2, 3, 4, 5, 6, 7)
        Dim textos = ComMensagens(Sub() f.btnCalcular.PerformClick())

        Assert.Equal(21, frmMainFlow.lstS.Items.Count)
        Assert.Equal("01 - 02 - 03 - 04 - 05", frmMainFlow.lstS.Items(0))
        Assert.Equal("21", f.lblTotal.Text)
        Assert.Equal("31,50", f.lblValorTotal.Text)
        Assert.Equal(1, textos.Count)
    End Sub

End Class

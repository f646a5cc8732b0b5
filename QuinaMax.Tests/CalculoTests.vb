''' <summary>Calcular Jogos and Limpar in frmMainFlow as Load builds it.</summary>
Public Class CalculoTests
    Implements IDisposable

    Public Sub New()
        EscreverResultados(3005)
        File.Delete(Path.Combine(PastaApp, "valoresQuina.txt"))
        ' The click count the program's start writes for a fresh installation.
        WriteNTUthorDll("123456", "5")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        FecharJanelaPrincipal()
    End Sub

    Private Shared Function Jogos() As List(Of String)
        Return frmMainFlow.lstS.Items.Cast(Of Object).Select(Function(j) CStr(j)).ToList()
    End Function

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
        Assert.True(f.btnCompara.Enabled)
        ' One more click in ntuthor.dll, and the progress bar is gone.
        Assert.True(ReadNTUthorDll())
        Assert.Equal("6", strCliqueCalcularJogos)
        Assert.Empty(Application.OpenForms.OfType(Of frmBar))
    End Sub

    <Fact>
    Sub UmaDezenaPorLinhaEColunaDeixaSoOsJogosSemDigitoRepetido()
        Dim f = AbrirJanelaPrincipal()
        f.rdUmaUma.Checked = True
        ' 01 and 02 share the first digit; every other digit differs. Of the six bets of five, only
        ' the two that leave out 01 or 02 pass.
        Marcar(f, 1, 2, 13, 24, 35, 46)
        ComMensagens(Sub() f.btnCalcular.PerformClick())

        Assert.Equal({"01 - 13 - 24 - 35 - 46", "02 - 13 - 24 - 35 - 46"}, Jogos())
        Assert.Equal("3,00", f.lblValorTotal.Text)
    End Sub

    <Fact>
    Sub ProporcaoDeixaDoisOuTresPares()
        Dim f = AbrirJanelaPrincipal()
        f.chkProporcao.Checked = True
        ' 1 to 7 holds three even numbers: the 3 bets with a single even one (2, 4 or 6 with
        ' 1 3 5 7) are dropped from the 21.
        Marcar(f, 1, 2, 3, 4, 5, 6, 7)
        ComMensagens(Sub() f.btnCalcular.PerformClick())

        Assert.Equal(18, Jogos().Count)
        Assert.DoesNotContain("01 - 03 - 04 - 05 - 07", Jogos())
    End Sub

    <Fact>
    Sub DezenaFixaEntraEmTodosOsJogos()
        Dim f = AbrirJanelaPrincipal()
        f.txtFixa1.Text = "80"
        Marcar(f, 1, 2, 3, 4, 5)
        ComMensagens(Sub() f.btnCalcular.PerformClick())

        ' Four of the five marked numbers, then the fixed one.
        Assert.Equal({"01 - 02 - 03 - 04 - 80", "01 - 02 - 03 - 05 - 80", "01 - 02 - 04 - 05 - 80", "01 - 03 - 04 - 05 - 80", "02 - 03 - 04 - 05 - 80"}, Jogos())
        Assert.Equal("1", f.lblFixa.Text)
    End Sub

    <Fact>
    Sub QuadraFechadaDeSeisDezenasCobreTodasAsQuadrasComCincoJogos()
        Dim f = AbrirJanelaPrincipal()
        f.rdQuadra.Checked = True
        Marcar(f, 1, 2, 3, 4, 5, 6)
        Dim textos = ComMensagens(Sub() f.btnCalcular.PerformClick())

        ' A bet of 5 of the 6 leaves one out and holds every quadra without it; each of the 15
        ' quadras leaves out two numbers, so five bets are needed and enough.
        Dim apostas = Jogos().Select(Function(j) j.Split({" - "}, StringSplitOptions.None).Select(AddressOf Integer.Parse).ToList()).ToList()
        Assert.Equal(1, textos.Count)
        Assert.Equal(5, apostas.Count)
        Assert.Equal(5, apostas.Select(Function(a) 21 - a.Sum()).Distinct().Count())
        Assert.Equal("5", f.lblTotal.Text)
    End Sub

    <Fact>
    Sub MenosDeCincoDezenasNaoCalcula()
        Dim f = AbrirJanelaPrincipal()
        f.txtFixa1.Text = "9"
        Marcar(f, 1, 2, 3)
        Dim textos = ComMensagens(Sub() f.btnCalcular.PerformClick())

        Assert.Equal({"Por favor, selecione pelo menos 5 dezenas(incluindo as fixas)..."}, textos)
        Assert.Empty(Jogos())
        Assert.True(ReadNTUthorDll())
        Assert.Equal("5", strCliqueCalcularJogos)
    End Sub

    <Fact>
    Sub CancelarNaBarraParaOCalculo()
        Dim f = AbrirJanelaPrincipal()
        Marcar(f, Enumerable.Range(1, 38).ToArray())
        ' 501942 bets: the bar's Cancel is clicked on its own thread while the list fills.
        Dim cancelar As New Threading.Thread(Sub()
                                                 Dim barra As frmBar = Nothing
                                                 Do While barra Is Nothing OrElse Not barra.IsHandleCreated
                                                     Threading.Thread.Sleep(100)
                                                     Try
                                                         barra = Application.OpenForms.OfType(Of frmBar).FirstOrDefault()
                                                     Catch ex As InvalidOperationException
                                                     End Try
                                                 Loop
                                                 barra.Invoke(Sub() barra.btnB.PerformClick())
                                             End Sub)
        cancelar.Start()
        Dim textos = ComMensagens(Sub() f.btnCalcular.PerformClick())
        cancelar.Join()

        Assert.Equal({"Operação -Calculando Jogos- foi cancelada..."}, textos)
        Assert.Empty(Jogos())
        Assert.Equal("", f.lblTotal.Text)
        Assert.Empty(Application.OpenForms.OfType(Of frmBar))
        Assert.True(f.Enabled)
    End Sub

    <Fact>
    Sub LimparApagaMarcasFixasListaETotais()
        Dim f = AbrirJanelaPrincipal()
        f.txtFixa1.Text = "80"
        Marcar(f, 1, 2, 3, 4, 5)
        ComMensagens(Sub() f.btnCalcular.PerformClick())
        f.btnLimparNum.PerformClick()

        Assert.Empty(Jogos())
        Assert.Equal("", f.lblTotal.Text)
        Assert.Equal("", f.lblValorTotal.Text)
        Assert.Equal("", f.txtFixa1.Text)
        Assert.Equal(Color.White, Dezena(f, 1).BackColor)
        Assert.False(f.btnCompara.Enabled)
        Assert.Equal(0, intTN)
    End Sub

End Class

''' <summary>
''' Valores dos Jogos: frmValorAposta as Cadastrar > Valores dos Jogos shows it, valoresQuina.txt
''' and LerValoresDasApostas.
''' </summary>
Public Class ValoresTests
    Implements IDisposable

    Private ReadOnly arquivo As String = Path.Combine(PastaApp, "valoresQuina.txt")

    Public Sub New()
        EscreverResultados(3005)
        ' The price file is deleted before and after each test, so every test starts with none
        ' saved.
        File.Delete(arquivo)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(arquivo)
        ' Clears the default form instance, so the next use creates a new frmValorAposta.
        Global.QuinaMax.My.MyProject.Forms.frmValorAposta = Nothing
        FecharJanelaPrincipal()
    End Sub

    <Fact>
    Sub SalvarPrecoValeNoArquivoENoCalculo()
        Dim f = AbrirJanelaPrincipal()
        ' The menu opens the form and blocks, so a timer acts inside it: it sets the five-number
        ' price, saves, and cancels to close.
        Dim relogio As New Timer With {.Interval = 300}
        AddHandler relogio.Tick, Sub()
                                     Dim v = Application.OpenForms.OfType(Of frmValorAposta).FirstOrDefault()
                                     If v Is Nothing OrElse Not v.Visible Then Return
                                     relogio.Stop()
                                     v.txt5.Text = "2,00"
                                     v.btnSalvar.PerformClick()
                                     v.btnCancelar.PerformClick()
                                 End Sub
        Dim textos = ComMensagens(Sub()
                                      relogio.Start()
                                      f.mnuValorJogo.PerformClick()
                                  End Sub)

        Assert.Equal({"Valores atualizados."}, textos)
        ' With 2,00 for five numbers, each price is 2,00 times the bets the count makes: six
        ' numbers give 6 bets, 12,00; fifteen give 3003 bets, 6.006,00.
        Assert.Equal("2,00-12,00-42,00-112,00-252,00-504,00-924,00-1.584,00-2.574,00-4.004,00-6.006,00", File.ReadAllText(arquivo).TrimEnd())
        LerValoresDasApostas()
        Assert.Equal(11, arrValores.Length)
        Assert.Equal("6.006,00", arrValores(10))

        Marcar(f, 1, 2, 3, 4, 5, 6)
        ComMensagens(Sub() f.btnCalcular.PerformClick())
        ' Six marked numbers make 6 five-number bets at 2,00, so the total is 12,00.
        Assert.Equal("6", f.lblTotal.Text)
        Assert.Equal("12,00", f.lblValorTotal.Text)
    End Sub

    <Fact>
    Sub ArquivoComOutroNumeroDeCamposDaPrecosOriginais()
        ' Three fields instead of eleven, so reading must fall back to the original prices.
        File.WriteAllText(arquivo, "0,75-4,50-15,75")
        LerValoresDasApostas()
        Assert.Equal(arrValoresOriginal, arrValores)
    End Sub

End Class

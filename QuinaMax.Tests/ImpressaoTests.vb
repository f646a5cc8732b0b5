''' <summary>
''' Imprimir Listagem and Imprimir Volantes in frmMainFlow as Load builds it, on the PDF printer that
''' stands in for the printer (CUPS with cups-pdf as the default queue, see the README): every print
''' lands as a PDF file, read back with poppler's pdfinfo and pdftotext.
''' </summary>
Public Class ImpressaoTests
    Implements IDisposable

    ''' <summary>A bet as the list and the slips print it, "01-02-03-04-05".</summary>
    Private Shared ReadOnly jogo As New Text.RegularExpressions.Regex("(?<![\d-])\d\d(-\d\d){4}(?![\d-])")

    Public Sub New()
        EscreverResultados(3005)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        FecharJanelaPrincipal()
    End Sub

    <Fact>
    Sub ListagemDe252JogosSaiEmDuasPaginasComTodosOsJogos()
        Dim f = Calcular(1, 2, 3, 4, 5, 6, 7, 8, 9, 10)
        Dim pdf = Imprimir(Sub() f.mnuImprimirListagem.PerformClick())

        ' Rows of 4 bets step CInt(tableFont.GetHeight) (15) down from below the header until past
        ' pageHeight (A4's 1169 less the margins of 50): 57 rows, 228 bets on the first page.
        Assert.Equal(2, Paginas(pdf))
        Assert.Equal(Calculados(), Jogos(pdf))
        ' Both pages alike: the first bet of each sits at the same height.
        Dim alturas = Rodar("pdftotext", "-bbox """ & pdf & """ -").Split({"<page "}, StringSplitOptions.None).Skip(1).Select(Function(p) Text.RegularExpressions.Regex.Match(p, "yMin=""([\d.]+)""[^>]*>\d\d(-\d\d){4}</word>").Groups(1).Value).ToList()
        Assert.Equal(alturas(0), alturas(1))
    End Sub

    <Fact>
    Sub VolantesDe10JogosSaemEmDuasPaginas()
        Dim f = AbrirJanelaPrincipal()
        ' Five odd numbers and two even ones with 2 even/3 odd allowed: C(5,3) = 10 bets.
        Marcar(f, 1, 3, 5, 7, 9, 2, 4)
        f.chkProporcao.Checked = True
        ComMensagens(Sub() f.btnCalcular.PerformClick())
        Assert.Equal(10, frmMainFlow.lstS.Items.Count)

        Dim pdf = Imprimir(Sub() f.tstImprimirVolante.PerformClick())

        ' 4 slips of 2 bets a sheet.
        Assert.Equal(2, Paginas(pdf))
        Assert.Equivalent(Calculados(), Jogos(pdf), strict:=True)
    End Sub

    <Fact>
    Sub VolantesDepoisDaListagemComecamNoPrimeiroJogo()
        Dim f = Calcular(1, 2, 3, 4, 5, 6, 7)
        Imprimir(Sub() f.mnuImprimirListagem.PerformClick())

        Dim pdf = Imprimir(Sub() f.mnuImprimirVolante.PerformClick())

        Assert.Equal(3, Paginas(pdf))
        Assert.Equal("01-02-03-04-05", Jogos(pdf)(0))
    End Sub

    <Fact>
    Sub VolantesDaPagina1A1SaoOsOitoPrimeirosJogos()
        Dim f = Calcular(1, 2, 3, 4, 5, 6, 7)

        Dim pdf = Imprimir(Sub() f.tstImprimirVolante.PerformClick(), ate:=1)

        Assert.Equal(1, Paginas(pdf))
        Assert.Equivalent(Calculados().Take(8), Jogos(pdf), strict:=True)
    End Sub

    ''' <summary>
    ''' Runs a print, accepting the page setup or print dialog it shows (its OK button, after choosing
    ''' pages 1 to ate when given), and returns the PDF cups-pdf writes for it once the queue is
    ''' empty. No message box may open.
    ''' </summary>
    Private Function Imprimir(acao As Action, Optional ate As Integer = 0) As String
        Dim pasta = PastaPdf()
        Dim antes = If(Directory.Exists(pasta), Directory.GetFiles(pasta, "*.pdf"), New String() {})
        Dim abertas As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim relogio As New Timer With {.Interval = 200}
        AddHandler relogio.Tick, Sub()
                                     For Each dialogo In Application.OpenForms.Cast(Of Form).Where(Function(d) Not abertas.Contains(d) AndAlso TypeOf d.AcceptButton Is Button AndAlso Not d.GetType().Name.Contains("MessageBox")).ToList()
                                         abertas.Add(dialogo)
                                         If ate > 0 Then
                                             Dim faixa = dialogo.Controls.OfType(Of GroupBox).First(Function(g) g.Text = "Print range")
                                             faixa.Controls.OfType(Of RadioButton).First(Function(r) r.Text = "Pa&ges").Checked = True
                                             faixa.Controls.OfType(Of TextBox).Last().Text = ate.ToString()
                                         End If
                                         DirectCast(dialogo.AcceptButton, Button).PerformClick()
                                     Next
                                 End Sub
        relogio.Start()
        Dim textos = ComMensagens(acao)
        relogio.Stop()
        relogio.Dispose()
        Assert.Empty(textos)

        Dim limite = Date.Now.AddSeconds(60)
        Do While Date.Now < limite
            Threading.Thread.Sleep(500)
            Dim novos = If(Directory.Exists(pasta), Directory.GetFiles(pasta, "*.pdf").Except(antes).ToArray(), New String() {})
            If novos.Length = 1 AndAlso Rodar("lpstat", "-o").Trim() = "" Then Return novos(0)
        Loop
        Throw New TimeoutException("Nenhum PDF novo em " & pasta)
    End Function

    ''' <summary>cups-pdf's folder: the Out line of /etc/cups/cups-pdf.conf, ${HOME} as /etc/passwd has it.</summary>
    Private Shared Function PastaPdf() As String
        Dim conta = File.ReadAllLines("/etc/passwd").Select(Function(l) l.Split(":"c)).First(Function(c) c(0) = Environment.UserName)
        Dim saida = File.ReadAllLines("/etc/cups/cups-pdf.conf").Last(Function(l) l.StartsWith("Out ")).Substring(4).Trim()
        Return saida.Replace("${HOME}", conta(5)).Replace("${USER}", conta(0))
    End Function

    Private Shared Function Paginas(pdf As String) As Integer
        Return CInt(Text.RegularExpressions.Regex.Match(Rodar("pdfinfo", """" & pdf & """"), "Pages:\s+(\d+)").Groups(1).Value)
    End Function

    ''' <summary>The bets a PDF shows, in reading order.</summary>
    Private Shared Function Jogos(pdf As String) As List(Of String)
        Return jogo.Matches(Rodar("pdftotext", "-layout """ & pdf & """ -")).Cast(Of Text.RegularExpressions.Match).Select(Function(m) m.Value).ToList()
    End Function

    ''' <summary>The bets in the main window's list, written as the prints write them.</summary>
    Private Shared Function Calculados() As List(Of String)
        Return frmMainFlow.lstS.Items.Cast(Of String).Select(Function(j) j.Replace(" ", "")).ToList()
    End Function

    Private Shared Function Rodar(programa As String, argumentos As String) As String
        Using p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo(programa, argumentos) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim saida = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return saida
        End Using
    End Function

End Class

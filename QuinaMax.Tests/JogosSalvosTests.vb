''' <summary>
''' Salvar Jogo and Abrir Jogo in frmMainFlow, and the opened bets in frmJogoLido: the files in
''' Meus Jogos beside the exe, the comparison there and saving from it.
''' </summary>
Public Class JogosSalvosTests
    Implements IDisposable

    Private ReadOnly pasta As String = Path.Combine(PastaApp, "Meus Jogos")
    ''' <summary>
    ''' Today's base save name; further saves on the same day are expected to get (2), (3) and so on
    ''' appended.
    ''' </summary>
    Private ReadOnly nomeDoDia As String = "quinas_" & Format(Now.Date, "yyyy_MM_dd")

    Public Sub New()
        ' Draws 100, 200, 300 and 3001 hit the bets 01 02 03 04 06 and 01 03 04 05 06 with 4+4,
        ' 4+3, 3+2 and 1+1 numbers: no quina, three quadras (100 twice, 200), two ternos (200, 300).
        EscreverResultados(3005, New Dictionary(Of Integer, Integer()) From {
            {100, {1, 2, 3, 4, 5}}, {200, {1, 2, 3, 4, 9}}, {300, {1, 2, 3, 8, 9}}, {3001, {6, 7, 8, 9, 10}}})
        ' Starts each test with no Meus Jogos folder, which the no-folder check and the (2)
        ' numbering rely on.
        If Directory.Exists(pasta) Then Directory.Delete(pasta, True)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        FecharJanelaPrincipal()
    End Sub

    ''' <summary>
    ''' Clicks botao as the user does: types arquivo in the file dialog and accepts it, then runs acao
    ''' on the frmJogoLido that opens and closes it.
    ''' </summary>
    Private Sub AbrirJogo(botao As ToolStripItem, arquivo As String, acao As Action(Of frmJogoLido))
        ' A failure inside acao is kept here and rethrown once PerformClick returns, so it fails
        ' the test from AbrirJogo itself.
        Dim erro As Exception = Nothing
        ' PerformClick blocks while the dialogs are open, and a WinForms timer still ticks in
        ' their message loop, so it drives them from inside.
        Dim relogio As New Timer With {.Interval = 200}
        AddHandler relogio.Tick, Sub()
                                     Dim dialogo = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(d) d.Text = "Abrir jogo da quina...")
                                     If dialogo IsNot Nothing Then
                                         ' Breadth-first walk over all nested controls: the list
                                         ' grows while it is read, and the loop ends when the
                                         ' index catches up with its count.
                                         Dim controles As New List(Of Control) From {dialogo}
                                         For i = 0 To Integer.MaxValue
                                             If i = controles.Count Then Exit For
                                             controles.AddRange(controles(i).Controls.Cast(Of Control))
                                         Next
                                         ' The file-name box is the combo with DropDown style;
                                         ' typing into it and pressing the accept button opens the
                                         ' file as a user would.
                                         controles.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = arquivo
                                         dialogo.AcceptButton.PerformClick()
                                     End If
                                     Dim lido = Application.OpenForms.OfType(Of frmJogoLido).FirstOrDefault()
                                     ' Ticks before frmJogoLido is shown simply return, and the
                                     ' timer keeps polling.
                                     If lido Is Nothing OrElse Not lido.Visible Then Exit Sub
                                     ' Stopping first keeps later ticks from re-entering while
                                     ' acao runs its own message boxes.
                                     relogio.Stop()
                                     Try
                                         acao(lido)
                                     Catch ex As Exception
                                         erro = ex
                                     Finally
                                         ' Closing in Finally ensures the window goes away even
                                         ' when an assertion failed, so the test does not stay
                                         ' stuck on it.
                                         lido.Close()
                                     End Try
                                 End Sub
        relogio.Start()
        botao.PerformClick()
        relogio.Dispose()
        ' Rethrows with the original stack trace kept.
        If erro IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(erro).Throw()
    End Sub

    Private Function Lista(lido As frmJogoLido) As ListBox
        Return CType(lido.Controls.Find("lstJogosCalculados", True)(0), ListBox)
    End Function

    Private Function Grade(lido As frmJogoLido) As String()
        ' Each row becomes its cell values joined by spaces, for example "100 2 01 02 03 04 05".
        Return lido.dvwAcerto.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))).ToArray()
    End Function

    Private Sub EscreverJogos(nome As String)
        Directory.CreateDirectory(pasta)
        ' The two bets the constructor's draws are counted against, in the " - " form that saving
        ' writes.
        File.WriteAllLines(Path.Combine(pasta, nome), {"01 - 02 - 03 - 04 - 06", "01 - 03 - 04 - 05 - 06"})
    End Sub

    <Fact>
    Sub SalvarGravaSoOsJogosSelecionados()
        Dim f = Calcular(1, 2, 3, 4, 5, 6, 7)
        Dim textos = ComMensagens(Sub() f.tstSalvar.PerformClick())
        Assert.Equal({"Selecione em -Jogos Calculados- os jogos que quer salvar."}, textos)
        Assert.False(Directory.Exists(pasta))

        ' The seven numbers give 21 combinations in order; index 1 is 01 02 03 04 06 and index 10
        ' is 01 03 04 05 06, the two lines expected in the file.
        frmMainFlow.lstS.SetSelected(1, True)
        frmMainFlow.lstS.SetSelected(10, True)
        textos = ComMensagens(Sub() f.tstSalvar.PerformClick())

        Dim arquivo = Path.Combine(pasta, nomeDoDia & ".qna")
        Assert.Equal({"01 - 02 - 03 - 04 - 06", "01 - 03 - 04 - 05 - 06"}, File.ReadAllLines(arquivo))
        Assert.Single(textos)
        Assert.Contains(nomeDoDia & ".qna", textos(0))
    End Sub

    <Fact>
    Sub OnzeSalvamentosNoDiaDaoOnzeNomes()
        Dim f = Calcular(1, 2, 3, 4, 5)
        frmMainFlow.lstS.SetSelected(0, True)
        ' Eleven saves: the first takes the plain name, the rest get (2) to (11), since Range(2,
        ' 10) yields 2 through 11.
        For i = 1 To 11
            ComMensagens(Sub() f.mnuSalvarJogo.PerformClick())
        Next

        Dim esperados = {nomeDoDia & ".qna"}.Concat(Enumerable.Range(2, 10).Select(Function(n) nomeDoDia & "(" & n & ").qna"))
        Assert.Equal(esperados.OrderBy(Function(n) n), Directory.GetFiles(pasta).Select(Function(a) Path.GetFileName(a)).OrderBy(Function(n) n))
    End Sub

    <Fact>
    Sub AbrirJogoMostraOsJogosEDevolveOsDaJanela()
        Dim f = Calcular(1, 2, 3, 4, 5, 6, 7)
        EscreverJogos("lidos.qna")
        Dim itens As String() = Nothing
        AbrirJogo(f.tstAbrir, "lidos.qna", Sub(lido)
                                                itens = Lista(lido).Items.Cast(Of String).ToArray()
                                                ' While the window is open, arrCard holds only the
                                                ' file's two bets without separators; after it
                                                ' closes, the 21 calculated games must be back,
                                                ' starting with 0102030405.
                                                Assert.Equal({"0102030406", "0103040506"}, arrCard.Cast(Of String))
                                                Assert.EndsWith("lidos.qna", lido.Text)
                                            End Sub)

        Assert.Equal({"01 - 02 - 03 - 04 - 06", "01 - 03 - 04 - 05 - 06"}, itens)
        Assert.Equal(21, arrCard.Count)
        Assert.Equal("0102030405", arrCard(0))
    End Sub

    <Fact>
    Sub CompararNoJogoLidoContaOsAcertos()
        Dim f = AbrirJanelaPrincipal()
        EscreverJogos("lidos.qna")
        AbrirJogo(f.tstAbrirJogo, "lidos.qna", Sub(lido)
                                                    lido.btnCompara.PerformClick()
                                                    ' The grid stays empty until a kind of hit is
                                                    ' chosen.
                                                    Assert.Equal({"0", "3", "2"}, {lido.lblQuina.Text, lido.lblQuadra.Text, lido.lblTerno.Text})
                                                    Assert.Empty(Grade(lido))
                                                    lido.rdAquadra.PerformClick()
                                                    ' Quadra lists draw 100 with two bets and 200 with
                                                    ' one; terno lists 200 and 300, and choosing it
                                                    ' clears quadra.
                                                    Assert.Equal({"100 2 01 02 03 04 05", "200 1 01 02 03 04 09"}, Grade(lido))
                                                    lido.rdAterno.PerformClick()
                                                    Assert.Equal({"200 1 01 02 03 04 09", "300 1 01 02 03 08 09"}, Grade(lido))
                                                    Assert.False(lido.rdAquadra.Checked)
                                                End Sub)
    End Sub

    <Fact>
    Sub SalvarNoJogoLidoGravaOsSelecionados()
        Dim f = AbrirJanelaPrincipal()
        ' The file already has today's base name, so saving from the reading window must take (2).
        EscreverJogos(nomeDoDia & ".qna")
        Dim textos As List(Of String) = Nothing
        AbrirJogo(f.mnuAbrirJogo, nomeDoDia & ".qna", Sub(lido)
                                                           ' Only the second bet is selected, so only it is
                                                           ' written.
                                                           Lista(lido).SetSelected(1, True)
                                                           textos = ComMensagens(Sub() lido.btnSalvar.PerformClick())
                                                       End Sub)

        Assert.Equal({"01 - 03 - 04 - 05 - 06"}, File.ReadAllLines(Path.Combine(pasta, nomeDoDia & "(2).qna")))
        Assert.Contains(nomeDoDia & "(2).qna", textos.Single())
    End Sub

End Class

''' <summary>
''' Editar Resultados (frmEditar, opened by mnuEditar) and the reload of the draws after Atualizar
''' Resultados (processoResultado, the main window's Activated handler).
''' </summary>
Public Class EditarResultadosTests
    Implements IDisposable

    ''' <summary>
    ''' The same file EscreverResultados writes, read back to check what Salvar appends.
    ''' </summary>
    Private ReadOnly arquivo As String = Path.Combine(PastaApp, "QuinaResultado.txt")

    Public Sub New()
        EscreverResultados(3005)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clearing the My.Forms default instance makes the next test's menu click build a fresh
        ' editor.
        Global.QuinaMax.My.MyProject.Forms.frmEditar = Nothing
        FecharJanelaPrincipal()
    End Sub

    ''' <summary>Opens Editar Resultados from the menu, runs acao in it and closes it; returns the messages.</summary>
    Private Function NaEdicao(f As frmMainFlow, acao As Action(Of frmEditar)) As List(Of String)
        Dim textos As List(Of String) = Nothing
        Dim erro As Exception = Nothing
        Dim relogio As New Timer With {.Interval = 100}
        ' The tick runs while mnuEditar.PerformClick is still inside the editor's message loop. It
        ' finds the open frmEditar, runs acao on it, then closes it so the click can return.
        AddHandler relogio.Tick, Sub()
                                     ' Stopped first because ComMensagens pumps messages, and
                                     ' another tick there would run acao again.
                                     relogio.Stop()
                                     Dim ed = Application.OpenForms.OfType(Of frmEditar)().First()
                                     Try
                                         textos = ComMensagens(Sub() acao(ed))
                                     Catch ex As Exception
                                         ' An exception raised inside a Tick handler would surface
                                         ' in the form's message loop. It is kept here and
                                         ' rethrown once the click has returned.
                                         erro = ex
                                     End Try
                                     ed.Close()
                                 End Sub
        relogio.Start()
        f.mnuEditar.PerformClick()
        relogio.Dispose()
        If erro IsNot Nothing Then Throw New Exception("frmEditar", erro)
        Return textos
    End Function

    Private Sub Digitar(ed As frmEditar, ParamArray dezenas As String())
        ' Needs at least five values, given in the order of txt1 to txt5.
        ed.txt1.Text = dezenas(0) : ed.txt2.Text = dezenas(1) : ed.txt3.Text = dezenas(2) : ed.txt4.Text = dezenas(3) : ed.txt5.Text = dezenas(4)
    End Sub

    <Fact>
    Sub NovoSorteioVaiParaOArquivoEParaAGrade()
        Dim f = AbrirJanelaPrincipal()
        Dim antes = File.ReadAllText(arquivo)
        ' Draw n is dated 3*(n-1) days after 13/03/1994, so draw 3005 falls on day 3*3004. The
        ' expected proposal for the new draw is one day after that.
        Dim proximaData = New Date(1994, 3, 13).AddDays(3 * 3004 + 1).ToString("dd/MM/yyyy")
        Dim proposto As String = Nothing, data As String = Nothing, linhasGrade As Integer

        Dim textos = NaEdicao(f, Sub(ed)
                                     linhasGrade = ed.dgvResultado.Rows.Count
                                     ed.btnNovo.PerformClick()
                                     proposto = ed.lblSorteio.Text
                                     data = ed.txtDia.Text
                                     Digitar(ed, "80", "7", "45", "02", "33")
                                     ed.btnSalvar.PerformClick()
                                 End Sub)

        Assert.Empty(textos)
        Assert.Equal(3005, linhasGrade)
        Assert.Equal("3006", proposto)
        Assert.Equal(proximaData, data)
        ' Sorted, one line of the file's format, no line end after it (a CR would be kept on reading).
        Assert.Equal(antes & vbLf & "3006 02 07 33 45 80 " & proximaData, File.ReadAllText(arquivo))
        Assert.Equal(3006, f.dgvResultado.Rows.Count)
        ' Row index 3005 is the 3006th row: the new draw is appended at the end of the main grid.
        Assert.Equal("3006", CStr(f.dgvResultado.Rows(3005).Cells(0).Value))
    End Sub

    <Fact>
    Sub DezenaRepetidaOuForaDe1a80NaoGrava()
        Dim f = AbrirJanelaPrincipal()
        Dim antes = File.ReadAllText(arquivo)

        Dim textos = NaEdicao(f, Sub(ed)
                                     ed.btnNovo.PerformClick()
                                     ' "5" and "05" are the same number, so the first save fails
                                     ' as a duplicate. The second fails on 81. Neither save
                                     ' touches the file.
                                     Digitar(ed, "5", "05", "10", "20", "30")
                                     ed.btnSalvar.PerformClick()
                                     Digitar(ed, "5", "81", "10", "20", "30")
                                     ed.btnSalvar.PerformClick()
                                 End Sub)

        Assert.Equal({"Dezenas iguais. Corrija, por favor.", "Use dezenas de 1 a 80. Corrija, por favor."}, textos)
        Assert.Equal(antes, File.ReadAllText(arquivo))
        Assert.Equal(3005, f.dgvResultado.Rows.Count)
    End Sub

    <Fact>
    Sub DataDigitadaSemZerosGravaComoDdMmAaaa()
        Dim f = AbrirJanelaPrincipal()

        Dim textos = NaEdicao(f, Sub(ed)
                                     ed.btnNovo.PerformClick()
                                     ' Day and month without leading zeros and with spaces are
                                     ' saved padded, as 05/01/2019.
                                     ed.txtDia.Text = "5 /1 /2019"
                                     Digitar(ed, "80", "7", "45", "02", "33")
                                     ed.btnSalvar.PerformClick()
                                 End Sub)

        Assert.Empty(textos)
        Assert.EndsWith(vbLf & "3006 02 07 33 45 80 05/01/2019", File.ReadAllText(arquivo))
        Assert.Equal("05/01/2019", CStr(f.dgvResultado.Rows(3005).Cells(1).Value))
    End Sub

    <Fact>
    Sub SorteioEscolhidoNaGradeDepoisDeNovoNaoSeRepete()
        Dim f = AbrirJanelaPrincipal()
        Dim antes = File.ReadAllText(arquivo)

        Dim textos = NaEdicao(f, Sub(ed)
                                     ed.btnNovo.PerformClick()
                                     ' Choosing an existing draw in the grid after Novo makes
                                     ' Salvar refuse with the inclusion-only message and leave the
                                     ' file alone.
                                     ed.dgvResultado.CurrentCell = ed.dgvResultado.Rows(10).Cells(0)
                                     ed.txt1.Text = "80"
                                     ed.btnSalvar.PerformClick()
                                 End Sub)

        Assert.Single(textos)
        Assert.StartsWith("Apenas disponível a INCLUSÃO DE NOVOS sorteios.", textos(0))
        Assert.Equal(antes, File.ReadAllText(arquivo))
        Assert.Equal(3005, f.dgvResultado.Rows.Count)
    End Sub

    <Fact>
    Sub AtualizarRecarregaAGradeUmaVez()
        Dim f = AbrirJanelaPrincipal()
        ' Atualizar comes before the file grows. Activation is then raised by reflection, as the
        ' window would raise it. The handler reloads the 3006 draws and clears processoResultado,
        ' so later activations do not reload again.
        f.tstAtualizar.PerformClick()
        File.AppendAllText(arquivo, vbLf & "3006 02 07 33 45 80 01/01/2020")

        f.GetType().GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {EventArgs.Empty})

        Assert.False(f.processoResultado)
        Assert.Equal(3006, f.dgvResultado.Rows.Count)
        Assert.Equal("3006", CStr(f.dgvResultado.Rows(3005).Cells(0).Value))
    End Sub

End Class

''' <summary>
''' The start: frmMainFlow as My.Application shows it, with the launcher's arguments of an
''' unlicensed fresh installation ("srmnnotvalido 0") on the process command line.
''' </summary>
Public Class InicioTests
    Implements IDisposable

    ''' <summary>
    ''' Writes a results file of 3005 draws before each test; the first test expects exactly that
    ''' many grid rows and the last row numbered 3005.
    ''' </summary>
    Public Sub New()
        EscreverResultados(3005)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The click allowance is shared state, and TesteEsgotadoDesativaCriterios sets it to -1,
        ' so each test puts it back to 60 and closes the main window for the next one.
        intCliquesPermitidos = 60
        FecharJanelaPrincipal()
    End Sub

    <Fact>
    Sub JanelaPrincipalCarregaCartaoEResultados()
        Dim f = AbrirJanelaPrincipal()

        Assert.Equal(80, f.pnlN.Controls.OfType(Of TextBox).Count())
        Assert.Equal(3005, f.dgvResultado.Rows.Count)
        Assert.Equal("3005", CStr(f.dgvResultado.Rows(3004).Cells(0).Value))
        Assert.True(f.pnlCriterio.Enabled)
        Assert.False(serialValido)

        ' Marking the same number twice toggles it: black with count 01, then white with count 00.
        Marcar(f, 7)
        Assert.Equal(Color.Black, Dezena(f, 7).BackColor)
        Assert.Equal("01", f.lblNum.Text)
        Marcar(f, 7)
        Assert.Equal(Color.White, Dezena(f, 7).BackColor)
        Assert.Equal("00", f.lblNum.Text)
    End Sub

    <Fact>
    Sub ResultadosComFinsDeLinhaDoWindowsCarregam()
        EscreverResultados(3101)
        Dim arquivo = Path.Combine(PastaApp, "QuinaResultado.txt")
        ' Every line gets a carriage return plus a trailing CRLF, so the load must take the extra
        ' CR and the blank last line without showing any message.
        File.WriteAllText(arquivo, File.ReadAllText(arquivo).Replace(vbLf, vbCrLf) & vbCrLf)
        Dim f As frmMainFlow = Nothing

        Dim mensagens = ComMensagens(Sub() f = AbrirJanelaPrincipal())

        Assert.Empty(mensagens)
        Assert.Equal(3101, f.dgvResultado.Rows.Count)
        Assert.Equal("3101", CStr(f.dgvResultado.Rows(3100).Cells(0).Value))
    End Sub

    <Fact>
    Sub TesteEsgotadoDesativaCriterios()
        ' A negative allowance stands for an exhausted trial, which the start must answer by
        ' disabling criteria, printing and statistics.
        intCliquesPermitidos = -1
        Dim f = AbrirJanelaPrincipal()

        Assert.False(f.pnlCriterio.Enabled)
        Assert.False(f.tstImprimirVolante.Enabled)
        Assert.False(f.tstEstatistica.Enabled)
    End Sub

End Class

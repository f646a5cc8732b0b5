''' <summary>
''' Comparar com os Resultados in frmMainFlow: the 21 bets of 01 to 07 against draws that the tests
''' write, where only draws 3001 to 3003 hold numbers below 11.
''' </summary>
Public Class ComparacaoTests
    Implements IDisposable

    ''' <summary>
    ''' Draws 3001 to 3003 replace the generated ones and share 01 02 03 with the bets of 01 to 07.
    ''' Both the constructor and MenosDe3001SorteiosNaoCompara write the file with them, so hit
    ''' counts stay the same whatever the draw total.
    ''' </summary>
    Private ReadOnly sorteios As New Dictionary(Of Integer, Integer()) From {
        {3001, {1, 2, 3, 4, 5}}, {3002, {1, 2, 3, 4, 9}}, {3003, {1, 2, 3, 9, 10}}}

    Public Sub New()
        EscreverResultados(3005, sorteios)
        WriteNTUthorDll("123456", "0")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        FecharJanelaPrincipal()
    End Sub

    ''' <summary>
    ''' Each grid row reads as draw, number of bets with that hit, numbers, e.g. "3001 1 01 02 03 04
    ''' 05". Which draws appear depends on the checked rdAQuina, rdAquadra or rdAterno.
    ''' </summary>
    Private Shared Function Linhas(f As frmMainFlow) As String()
        Return f.dvwAcerto.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value & " " & r.Cells(1).Value & " " & r.Cells(2).Value)).ToArray()
    End Function

    ''' <summary>
    ''' Reads the shared list of the default frmMainFlow, the same one Calcular filled.
    ''' </summary>
    Private Shared Function Marcados() As Integer()
        Return frmMainFlow.lstS.SelectedIndices.Cast(Of Integer).ToArray()
    End Function

    <Fact>
    Sub CompararContaAcertosEMostraOsSorteiosPorTipo()
        Dim f = Calcular(1, 2, 3, 4, 5, 6, 7)
        Dim textos = ComMensagens(Sub() f.btnCompara.PerformClick())

        ' Draw 3001 (01-05): 1 bet without 06 and 07 hits 5, 10 with one of them hit 4, 10 with both
        ' hit 3. Draw 3002 (01-04, 09): 3 bets hit 4, 12 hit 3. Draw 3003 (01-03, 09, 10): 6 hit 3.
        Assert.Empty(textos)
        Assert.Equal("1", f.lblQuina.Text)
        ' 13 quadras are 10 from draw 3001 plus 3 from 3002; 28 ternos are 10 + 12 + 6 from draws
        ' 3001, 3002 and 3003.
        Assert.Equal("13", f.lblQuadra.Text)
        Assert.Equal("28", f.lblTerno.Text)
        Assert.Equal({"3001 1 01 02 03 04 05"}, Linhas(f))
        Assert.Empty(Application.OpenForms.OfType(Of frmBarR))
        Assert.False(f.btnCompara.Enabled)

        ' Only the checked button changes here, with no new comparison, yet the rows follow it:
        ' the second column counts the bets with that hit in each draw.
        f.rdAquadra.Checked = True
        Assert.Equal({"3001 10 01 02 03 04 05", "3002 3 01 02 03 04 09"}, Linhas(f))
        f.rdAterno.Checked = True
        Assert.Equal({"3001 10 01 02 03 04 05", "3002 12 01 02 03 04 09", "3003 6 01 02 03 09 10"}, Linhas(f))
        f.rdAQuina.Checked = True
        Assert.Equal({"3001 1 01 02 03 04 05"}, Linhas(f))
    End Sub

    <Fact>
    Sub LinhaSelecionadaMarcaOsJogosQueAcertaram()
        Dim f = Calcular(1, 2, 3, 4, 5, 6, 7)
        ComMensagens(Sub() f.btnCompara.PerformClick())
        f.rdAquadra.Checked = True
        Assert.Empty(Marcados())
        ' Making row 1 (draw 3002) current selects it and marks in lstS the bets that hit that
        ' draw with the checked type.
        f.dvwAcerto.CurrentCell = f.dvwAcerto.Rows(1).Cells(0)
        ' 3002: 01 02 03 04 with 05, 06 or 07, the first three bets.
        Assert.Equal({1}, f.dvwAcerto.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index).ToArray())
        Assert.Equal({0, 1, 2}, Marcados())

        f.chkTudo.Checked = True
        Assert.Equal(21, Marcados().Length)
    End Sub

    <Fact>
    Sub BarraDaComparacaoMostraCadaContagemAoLadoDoSeuNome()
        ' The counts are set directly, so frmBarR shows them without a comparison running; intSena
        ' is set too, but no label is checked against it.
        intQuina = 1
        intQuadra = 13
        intTerno = 28
        intSena = 99
        intCountCardTemp = 0
        Using b As New frmBarR()
            b.Show()
            Dim fim = Date.Now.AddSeconds(2)
            ' Lets the bar process its pending events for two seconds before its labels are read.
            Do While Date.Now < fim
                Application.DoEvents()
            Loop
            ' Finds the value label on the same row as a name label: same Top, a different
            ' control, exactly one match.
            Dim ao = Function(nome As Label) b.Controls.OfType(Of Label).Single(Function(l) l IsNot nome AndAlso l.Top = nome.Top).Text
            Assert.Equal("Quina...", b.Label1.Text)
            Assert.Equal("1", ao(b.Label1))
            Assert.Equal("13", ao(b.Label3))
            Assert.Equal("28", ao(b.Label2))
        End Using
    End Sub

    <Fact>
    Sub MenosDe3001SorteiosNaoCompara()
        ' Rewrites the file with 3000 draws, one below the 3001 the constructor wrote. Comparing
        ' then gives a single warning, fills no rows and shows no bar.
        EscreverResultados(3000, sorteios)
        Dim f = Calcular(1, 2, 3, 4, 5, 6, 7)
        Dim textos = ComMensagens(Sub() f.btnCompara.PerformClick())

        Assert.Equal(1, textos.Count)
        Assert.Contains("parece danificado", textos(0))
        Assert.Empty(Linhas(f))
        Assert.Equal("", f.lblQuina.Text)
        Assert.Empty(Application.OpenForms.OfType(Of frmBarR))
    End Sub

End Class

''' <summary>
''' Estatísticas: frmEstatisticas as the toolbar button shows it, over 3001 draws chosen by hand.
''' Draw n is A = 01 02 03 04 05 when n Mod 4 = 1 (751 draws), B = 10 20 30 40 80 when n Mod 4 = 2
''' (750) and C = 11 22 33 44 80 otherwise (1500). By hand: 80 comes out 2250 times; A has
''' 5 numbers in one row of tens and 1 per column of units ("5/ 1/"), 2 even and 3 odd; B is
''' "1/ 5/", 5 even and 0 odd; C is "1/ 1/", 3 even and 2 odd. Every draw has its 5 numbers among
''' the 27 most drawn ("5-0-0").
''' </summary>
Public Class EstatisticasTests
    Implements IDisposable

    Public Sub New()
        Dim sorteios As New Dictionary(Of Integer, Integer())
        For n As Integer = 1 To 3001
            sorteios(n) = If(n Mod 4 = 1, {1, 2, 3, 4, 5}, If(n Mod 4 = 2, {10, 20, 30, 40, 80}, {11, 22, 33, 44, 80}))
        Next
        EscreverResultados(3001, sorteios)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.QuinaMax.My.MyProject.Forms.frmEstatisticas = Nothing
        FecharJanelaPrincipal()
    End Sub

    Private Shared Function Linhas(grade As DataGridView, ParamArray colunas As Integer()) As List(Of String)
        Return grade.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join("|", colunas.Select(Function(c) CStr(r.Cells(c).Value)))).ToList()
    End Function

    <Fact>
    Sub BotaoMostraEstatisticasDosSorteios()
        Dim f = AbrirJanelaPrincipal()
        f.tstEstatistica.PerformClick()
        Application.DoEvents()
        Dim e = Global.QuinaMax.My.MyProject.Forms.frmEstatisticas

        Assert.Equal(3001, e.dgvResultado.Rows.Count)
        Assert.Equal("3001|01 02 03 04 05|5|1", Linhas(e.dgvResultado, 0, 2, 3, 4).Last())
        Assert.Equal("80|2250", Linhas(e.dgvMaisSairam, 0, 1)(0))
        Assert.Equal({"1/ 1/|1500", "5/ 1/|751", "1/ 5/|750"}, Linhas(e.dgvCriterioMais, 0, 1).Take(3))
        Assert.Equal("0", CStr(e.dgvCriterioMais.Rows(3).Cells(1).Value))
        Assert.Equal({"2|3|751", "3|2|1500", "5|0|750"}, Linhas(e.dgvParImpar, 0, 1, 2))
        Assert.Equal(Enumerable.Repeat("1500", 10).Concat(Enumerable.Repeat("751", 10)).Concat(Enumerable.Repeat("750", 10)), Linhas(e.dgvDuplaMais, 1))
        Assert.Equal({"5-0-0|3001"}, Linhas(e.dgvAme, 0, 1))

        e.Close()
        Assert.False(e.Visible)
        Assert.False(e.IsDisposed)
    End Sub

End Class

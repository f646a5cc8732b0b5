''' <summary>
''' Ajuda: Tutorial (toolbar and menu), Sobre Filtros and Sobre Estatísticas hand their help files
''' to the help viewer, here a script that records the path it is given (MONO_HELP_VIEWER).
''' </summary>
Public Class AjudaTests
    Implements IDisposable

    Private ReadOnly registro As String = Path.GetTempFileName()
    Private ReadOnly visualizador As String = Path.GetTempFileName()

    Public Sub New()
        EscreverResultados(3001)
        File.WriteAllText(visualizador, "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & registro & """" & vbLf)
        Process.Start("chmod", "+x """ & visualizador & """").WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", visualizador)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Nothing)
        Global.QuinaMax.My.MyProject.Forms.frmEstatisticas = Nothing
        FecharJanelaPrincipal()
    End Sub

    <Fact>
    Sub AjudaAbreOsArquivosChmDaPastaDoPrograma()
        Dim f = AbrirJanelaPrincipal()
        f.tstEstatistica.PerformClick()
        Application.DoEvents()

        Dim cliques As Action() = {AddressOf f.tstAjuda.PerformClick, AddressOf f.mnuTutorial.PerformClick, AddressOf f.btnCriterio.PerformClick,
                                   AddressOf Global.QuinaMax.My.MyProject.Forms.frmEstatisticas.btnSobre.PerformClick}
        Dim mensagens As New List(Of String)
        For i As Integer = 0 To cliques.Length - 1
            mensagens.AddRange(ComMensagens(cliques(i)))
            ' The viewer runs on its own: wait for its line before the next click.
            For espera As Integer = 1 To 50
                If File.ReadAllLines(registro).Length > i Then Exit For
                Threading.Thread.Sleep(100)
            Next
        Next
        Dim caminhos = File.ReadAllLines(registro)

        Assert.Empty(mensagens)
        Assert.Equal({"quinaMax.chm", "quinaMax.chm", "quinaFiltro.chm", "quinaEstatistica.chm"}, caminhos.Select(AddressOf Path.GetFileName))
        For Each caminho In caminhos
            Dim arquivo = Path.Combine(PastaApp, "ajuda", Path.GetFileName(caminho))
            Assert.Equal(Path.GetFullPath(arquivo), Path.GetFullPath(Path.Combine(PastaApp, caminho)))
            Assert.Equal("ITSF", Text.Encoding.ASCII.GetString(File.ReadAllBytes(arquivo), 0, 4))
        Next
    End Sub

End Class

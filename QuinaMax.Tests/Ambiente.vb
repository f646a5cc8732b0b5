''' <summary>
''' What the tests share: the files the program reads beside its exe and in ApplicationData, the
''' main window as My.Application builds it, and closing the program's message boxes.
''' </summary>
Module Ambiente

    Public ReadOnly Property PastaApp As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    Public ReadOnly Property PastaDados As String
        Get
            Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        End Get
    End Property

    ''' <summary>Writes QuinaResultado.txt with draws 1..total; sorteios(n) replaces draw n's numbers.</summary>
    Public Sub EscreverResultados(total As Integer, Optional sorteios As Dictionary(Of Integer, Integer()) = Nothing)
        Dim linhas As New List(Of String)
        Dim data As New Date(1994, 3, 13)
        For n As Integer = 1 To total
            Dim dezenas As Integer()
            If sorteios IsNot Nothing AndAlso sorteios.ContainsKey(n) Then
                dezenas = sorteios(n)
            Else
                Dim b As Integer = 11 + (n Mod 50)
                dezenas = {b, b + 5, b + 10, b + 15, b + 20}
            End If
            linhas.Add(n & " " & String.Join(" ", dezenas.Select(Function(d) d.ToString("00"))) & " " & data.AddDays(3 * (n - 1)).ToString("dd/MM/yyyy"))
        Next
        File.WriteAllText(Path.Combine(PastaApp, "QuinaResultado.txt"), String.Join(vbLf, linhas))
    End Sub

    ''' <summary>The main window My.Application shows, loaded, with every form it opened closed.</summary>
    Public Function AbrirJanelaPrincipal() As frmMainFlow
        FecharJanelaPrincipal()
        Dim f As frmMainFlow = Global.QuinaMax.My.MyProject.Forms.frmMainFlow
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Sub FecharJanelaPrincipal()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        Global.QuinaMax.My.MyProject.Forms.frmMainFlow = Nothing
        Application.DoEvents()
    End Sub

    ''' <summary>The numbers' cells of the card, 01 to 80, as frmMain_Load builds them.</summary>
    Public Function Dezena(f As frmMainFlow, numero As Integer) As TextBox
        Return f.pnlN.Controls.OfType(Of TextBox).First(Function(t) t.Text = numero.ToString("00"))
    End Function

    ''' <summary>Clicks the card cells as the user does (their MouseDown handler).</summary>
    Public Sub Marcar(f As frmMainFlow, ParamArray numeros As Integer())
        Dim onMouseDown = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each n In numeros
            onMouseDown.Invoke(Dezena(f, n), {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        Next
    End Sub

    ''' <summary>Opens the main window, marks numeros and clicks Calcular Jogos, closing its messages.</summary>
    Public Function Calcular(ParamArray numeros As Integer()) As frmMainFlow
        Dim f = AbrirJanelaPrincipal()
        Marcar(f, numeros)
        ComMensagens(Sub() f.btnCalcular.PerformClick())
        Return f
    End Function

    ''' <summary>
    ''' Runs acao and closes every message box it opens with the given button; returns their texts.
    ''' </summary>
    Public Function ComMensagens(acao As Action, Optional resposta As DialogResult = DialogResult.OK) As List(Of String)
        Dim textos As New List(Of String)
        Dim abertas As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim relogio As New Timer With {.Interval = 200}
        AddHandler relogio.Tick, Sub()
                                     For Each caixa In Application.OpenForms.Cast(Of Form).Where(Function(c) c.GetType().Name.Contains("MessageBox") AndAlso Not abertas.Contains(c)).ToList()
                                         textos.Add(CStr(caixa.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(caixa)))
                                         caixa.DialogResult = resposta
                                         caixa.Close()
                                     Next
                                 End Sub
        relogio.Start()
        Try
            acao()
            Application.DoEvents()
        Finally
            relogio.Stop()
            relogio.Dispose()
        End Try
        Return textos
    End Function

End Module

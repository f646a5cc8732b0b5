' Shows the games that were read in, and compares every game in arrCard against the past draws,
' filling the module arrays with each draw's quina, quadra and terno hits. The grid then shows
' whichever category the radio buttons pick. Load copies the six module hit arrays into private
' fields, and FormClosing writes those copies back, so a comparison run here does not outlive the
' form. Selected games can be saved to a .qna file, and arrCard can be printed as a listing or as
' slips through frmPrint. A second thread shows a progress dialog while the comparison runs.
Imports System.IO

Public Class frmJogoLido
    ''' <summary>
    ''' Private snapshots of the six module hit arrays, taken at load and copied back at close. Each
    ''' stays Nothing when its module array was Nothing at load, and then the close step leaves that
    ''' module array as the comparison left it.
    ''' </summary>
    Private arrQI() As Integer
    Private arrQAI() As Integer
    Private arrTI() As Integer
    Private arrQS() As String
    Private arrQAS() As String
    Private arrTS() As String


    ''' <summary>
    ''' Fills the list first, then copies the module arrays and builds the grid, so nothing is
    ''' compared or shown until the user clicks.
    ''' </summary>
    Private Sub frmJogoLido_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '_____Preenche ListBox  de Jogos Lidos_____________________________________
        lstJogosCalculados.Items.AddRange(arrJogoLido)

        If arrQuinaInt IsNot Nothing Then
            ' ReDim to Length - 1 gives an array of the same length. Array.Copy then fills it, so
            ' later ReDims of the module array in btnCompara_Click cannot touch this copy.
            ReDim arrQI(arrQuinaInt.Length - 1)
            Array.Copy(arrQuinaInt, arrQI, arrQuinaInt.Length)
        End If

        If arrQuadraInt IsNot Nothing Then
            ReDim arrQAI(arrQuadraInt.Length - 1)
            Array.Copy(arrQuadraInt, arrQAI, arrQuadraInt.Length)
        End If

        If arrTernoInt IsNot Nothing Then
            ReDim arrTI(arrTernoInt.Length - 1)
            Array.Copy(arrTernoInt, arrTI, arrTernoInt.Length)
        End If

        If arrQuinaStr IsNot Nothing Then
            ReDim arrQS(arrQuinaStr.Length - 1)
            Array.Copy(arrQuinaStr, arrQS, arrQuinaStr.Length)
        End If

        If arrQuadraStr IsNot Nothing Then
            ReDim arrQAS(arrQuadraStr.Length - 1)
            Array.Copy(arrQuadraStr, arrQAS, arrQuadraStr.Length)
        End If

        If arrTernoStr IsNot Nothing Then
            ReDim arrTS(arrTernoStr.Length - 1)
            Array.Copy(arrTernoStr, arrTS, arrTernoStr.Length)
        End If
        ' Counters start blank until a comparison fills them.
        lblQuina.Text = ""
        lblQuadra.Text = ""
        lblTerno.Text = ""

        'prepara a grade para receber os resultados vindos dos jogos...
        ConfigurarGridAcerto()
    End Sub

    ''' <summary>
    ''' Undoes the ReDims btnCompara_Click does on the module arrays by copying the load-time
    ''' snapshots back, one array at a time and only where a snapshot exists.
    ''' </summary>
    Private Sub frmJogoLido_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Restaura algumas variaveis do module...
        If arrQI IsNot Nothing Then
            ReDim arrQuinaInt(arrQI.Length - 1)
            Array.Copy(arrQI, arrQuinaInt, arrQI.Length)
        End If

        If arrQAI IsNot Nothing Then
            ReDim arrQuadraInt(arrQAI.Length - 1)
            Array.Copy(arrQAI, arrQuadraInt, arrQAI.Length)
        End If

        If arrTI IsNot Nothing Then
            ReDim arrTernoInt(arrTI.Length - 1)
            Array.Copy(arrTI, arrTernoInt, arrTI.Length)
        End If

        If arrQS IsNot Nothing Then
            ReDim arrQuinaStr(arrQS.Length - 1)
            Array.Copy(arrQS, arrQuinaStr, arrQS.Length)
        End If

        If arrQAS IsNot Nothing Then
            ReDim arrQuadraStr(arrQAS.Length - 1)
            Array.Copy(arrQAS, arrQuadraStr, arrQAS.Length)
        End If

        If arrTS IsNot Nothing Then
            ReDim arrTernoStr(arrTS.Length - 1)
            Array.Copy(arrTS, arrTernoStr, arrTS.Length)
        End If

        ' Disposes the form while it is closing, so this instance cannot be shown again.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Sets up the three-column hit grid: draw number, hit count, and the draw's numbers.
    ''' </summary>
    Private Sub ConfigurarGridAcerto()
        ' DataGridView is a reference type, so dvwAcertoTemp and dvwAcerto are the same grid and
        ' both With blocks configure one control.
        Dim dvwAcertoTemp As DataGridView = dvwAcerto 'coloque apontador...
        With dvwAcertoTemp
            ' ColumnCount must be set before Columns(0) to Columns(2) are used below, or those
            ' indexes would not exist.
            .ColumnCount = 3    'número de colunas como layoutview
            .Name = "dvwacerto"
            .RowHeadersVisible = False    'Esconde as marcações de linhas do lado esquerdo.
            .Columns(0).Name = "Sorteio"
            .Columns(1).Name = "Acertos"
            .Columns(2).Name = "Dezenas do sorteio"

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect  'quando clicado uma celula toda linha é marcada
            .MultiSelect = False    'não permite selecionar mais de uma linha

            .Dock = DockStyle.None

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With

        With dvwAcerto      'Grade de acertos
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .ReadOnly = True
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect  'quando clicado uma celula toda linha é marcada
            .MultiSelect = False    'não permite selecionar mais de uma linha

            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .AllowUserToResizeRows = False

            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            .RowHeadersDefaultCellStyle.BackColor = Color.Black

            ' Widths are fractions of the grid's current width that add up to 91%; for a 500-pixel
            ' grid that gives 90, 90 and 275. Convert.ToInt32 rounds halves to the nearest even
            ' number.
            dvwAcertoTemp.Columns(0).Width = Convert.ToInt32(dvwAcertoTemp.Width * 0.18)
            dvwAcertoTemp.Columns(1).Width = Convert.ToInt32(dvwAcertoTemp.Width * 0.18)
            dvwAcertoTemp.Columns(2).Width = Convert.ToInt32(dvwAcertoTemp.Width * 0.55)

        End With
    End Sub

    ''' <summary>
    ''' Writes only the selected list entries to a new file in a "Meus Jogos" folder under the
    ''' startup path, creating the folder when needed.
    ''' </summary>
    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click

        'Somente os jogos selecionados em lstJogosCalculados serão gravados.....
        Select Case lstJogosCalculados.SelectedItems.Count
            ' With nothing selected the user is told to select games and no folder or file is
            ' touched.
            Case Is <= 0
                MsgBox("Selecione em -Jogos da quina- os jogos que quer salvar.", MsgBoxStyle.Information, "Selecionar jogos...")
                Exit Sub
        End Select

        Dim appPath As String = Application.StartupPath
        Try
            ' The outer Try covers a failure of the existence check itself; the inner Try covers
            ' only the folder creation. Both report the system message and stop.
            If My.Computer.FileSystem.DirectoryExists(appPath & "\Meus Jogos") Then

            Else
                Try
                    My.Computer.FileSystem.CreateDirectory(appPath & "\Meus Jogos")
                Catch ex As Exception
                    MsgBox("Impossível criar diretório para salvar jogos." & vbCrLf & "O sistema retornou: " & ex.Message, MsgBoxStyle.Information, "Criar pasta...")
                    Exit Sub
                End Try
            End If
        Catch ex As Exception
            MsgBox("Pasta sem acesso." & "O sistema retornou: " & ex.Message, MsgBoxStyle.Information, "Sem acesso...")
            Exit Sub
        End Try


        '..............................Gravação dos jogos....................................
        Dim nameFile As String = CriarNomeQuinaSave("quinas")
        nameFile = nameFile & ".qna"

        Dim arqJogos As String = Application.StartupPath & "\Meus Jogos\" & nameFile

        Dim blResult As Boolean = GravarJogos(arqJogos, lstJogosCalculados)

        ' Only success is reported here; when GravarJogos returns False this method shows nothing
        ' further.
        If blResult = True Then
            MsgBox("Jogos gravados com sucesso!" & vbCrLf & "Nome do arquivo:" & vbCrLf & arqJogos, MsgBoxStyle.Information, "Gravar jogos...")
        Else

        End If

    End Sub

    ''' <summary>
    ''' Prints arrCard as a listing after a page-setup dialog; an empty arrCard exits silently.
    ''' </summary>
    Private Sub btnPrintListagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintListagem.Click
        'Imprime listagem dos jogos..............................................................
        If arrCard.Count <= 0 Then
            Exit Sub
        Else

        End If

        Dim frmPrinter As New frmPrint

        'Variavel intCountCard é global PubliC.... usada para printar enquanto pagina....
        frmPrinter.PrintDocumentList.DefaultPageSettings.Margins.Left = 50
        frmPrinter.PrintDocumentList.DefaultPageSettings.Margins.Right = 50
        frmPrinter.PrintDocumentList.DefaultPageSettings.Margins.Top = 50
        frmPrinter.PrintDocumentList.DefaultPageSettings.Margins.Bottom = 50

        frmPrinter.PageSetupDialog1.PageSettings = frmPrinter.PrintDocumentList.DefaultPageSettings

        Dim result As DialogResult = frmPrinter.PageSetupDialog1.ShowDialog
        If result = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        ' The settings accepted in the dialog are copied back before printing; Cancel leaves the
        ' document untouched.
        frmPrinter.PrintDocumentList.DefaultPageSettings = frmPrinter.PageSetupDialog1.PageSettings

        ' Resets the shared page cursor and sets the shared title and criterion, which takes the
        ' form's caption, before Print starts page events.
        intCountCard = 0
        strTituloJogo = "QuinaMax - Listagem dos jogos"
        strCriterio = Me.Text
        Try
            frmPrinter.PrintDocumentList.Print()
        Catch ex As System.Exception
            MsgBox("Falha ao imprimir..." & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same listing print but through a printer dialog. Here an empty arrCard also clears the list
    ''' and disables the compare button.
    ''' </summary>
    Private Sub btnPrintListagem_Click_OLD(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Imprime listagem dos jogos..............................................................
        If arrCard.Count <= 0 Then
            MsgBox("Escolha as dezenas e clique em -Calcular Jogos- para criar os jogos. ", MsgBoxStyle.Information, "Não há jogos a imprimir...")
            lstJogosCalculados.Items.Clear() 'apaga os quadrinhos...
            btnCompara.Enabled = False
            Exit Sub
        Else

        End If

        Dim frmPrinter As New frmPrint

        frmPrinter.PrintDialog1.PrinterSettings = frmPrinter.PrintDocumentList.PrinterSettings

        Dim result As DialogResult = frmPrinter.PrintDialog1.ShowDialog()
        If result = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        frmPrinter.PrintDocumentList.PrinterSettings = frmPrinter.PrintDialog1.PrinterSettings

        intCountCard = 0
        strTituloJogo = "Programa QuinaMax     ** QUINA **"
        strCriterio = Me.Text
        Try
            frmPrinter.PrintDocumentList.Print()
        Catch ex As System.Exception
            MsgBox("Falha ao imprimir..." & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prints arrCard on slip-shaped pages after letting the user choose a page range in a printer
    ''' dialog.
    ''' </summary>
    Private Sub btnPrintVolante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintVolante.Click
        'imprime jogos em formato de volante com cara de cv30 loterica...
        'Variavel que contolará o laço abaixo...
        If arrCard.Count <= 0 Then
            Exit Sub
        End If

        ' Shared page counter, reset so a new print run does not continue from an earlier run's
        ' value.
        pageNumber = 1

        Dim frmPrinter As frmPrint = New frmPrint
        Dim variavel As Integer = 5
        Dim blCancel As Boolean = False
        Dim intTotPaginas As Integer

        ' Eight games per slip page, rounded up: 16 games give 2 pages, 17 give 3.
        If arrCard.Count Mod 8 = 0 Then
            intTotPaginas = Convert.ToInt32(arrCard.Count \ 8)
        Else
            intTotPaginas = arrCard.Count \ 8 + 1
        End If

        ' The default range covers every slip page before the dialog opens.
        frmPrinter.PrintDocumentVolanteQuina.PrinterSettings.FromPage = 1
        frmPrinter.PrintDocumentVolanteQuina.PrinterSettings.ToPage = intTotPaginas

        ' The body runs at most once: Cancel sets blCancel and leaves, otherwise variavel becomes
        ' 10.
        Do While variavel = 5
            frmPrinter.PrintDialog1.PrinterSettings = frmPrinter.PrintDocumentVolanteQuina.PrinterSettings

            Dim result As DialogResult = frmPrinter.PrintDialog1.ShowDialog()
            If result = System.Windows.Forms.DialogResult.Cancel Then
                blCancel = True
                Exit Do
            End If

            ' A range counts as valid when ToPage is at least FromPage and not past the last page.
            ' With 3 pages, a request for 2 to 5 is reset to 1 to 3.
            If (frmPrinter.PrintDocumentVolanteQuina.PrinterSettings.ToPage >= frmPrinter.PrintDocumentVolanteQuina.PrinterSettings.FromPage) And frmPrinter.PrintDocumentVolanteQuina.PrinterSettings.ToPage <= intTotPaginas Then
                'Intervalo válido....
            Else
                'Intervalo inválido, imprime todas as páginas...
                frmPrinter.PrintDocumentVolanteQuina.PrinterSettings.FromPage = 1
                frmPrinter.PrintDocumentVolanteQuina.PrinterSettings.ToPage = intTotPaginas
            End If

            frmPrinter.PrintDocumentVolanteQuina.PrinterSettings = frmPrinter.PrintDialog1.PrinterSettings
            variavel = 10
        Loop
        If blCancel = True Then
            Exit Sub
        End If

        frmPrinter.PrintDocumentVolanteQuina.DefaultPageSettings.Margins.Left = 0
        frmPrinter.PrintDocumentVolanteQuina.DefaultPageSettings.Margins.Top = 0
        frmPrinter.PrintDocumentVolanteQuina.DefaultPageSettings.Margins.Right = 0
        frmPrinter.PrintDocumentVolanteQuina.DefaultPageSettings.Margins.Bottom = 0
        Try
            frmPrinter.PrintDocumentVolanteQuina.Print()
        Catch ex As System.Exception
            MsgBox("Falha ao imprimir volantes." & vbCrLf & "O sistema retornou: " & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Slip print with 12 games per page, checked after the dialog closes. With 25 games, 25 Mod 12
    ''' is 1, so there are 25 \ 12 + 1 = 3 pages.
    ''' </summary>
    Private Sub btnPrintVolante_Click_OLD(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'imprime jogos em formato de volante com cara de cv30 loterica...
        'Variavel que contolará o laço abaixo...
        If arrCard.Count <= 0 Then
            lstJogosCalculados.Items.Clear()
            btnCompara.Enabled = False
            MsgBox("Escolha as dezenas e clique em -Calcular Jogos- para criar os jogos. ", MsgBoxStyle.Information, "Não há volantes a imprimir...")
            Exit Sub
        Else

        End If
        pageNumber = 1

        Dim frmPrinter As frmPrint = New frmPrint
        Dim variavel As Integer = 5
        Dim blCancel As Boolean = False
        Dim intTotPaginas As Integer

        ' Repeats the dialog with a warning until neither FromPage nor ToPage passes the page
        ' count, or until the user cancels.
        Do While variavel = 5

            frmPrinter.PrintDialog1.PrinterSettings = frmPrinter.PrintDocumentVolanteMega.PrinterSettings

            Dim result As DialogResult = frmPrinter.PrintDialog1.ShowDialog()
            If result = System.Windows.Forms.DialogResult.Cancel Then
                blCancel = True
                Exit Do
            End If

            frmPrinter.PrintDocumentVolanteMega.PrinterSettings = frmPrinter.PrintDialog1.PrinterSettings

            If arrCard.Count Mod 12 = 0 Then
                intTotPaginas = arrCard.Count \ 12
            Else
                intTotPaginas = arrCard.Count \ 12 + 1
            End If

            If (frmPrinter.PrintDocumentVolanteMega.PrinterSettings.FromPage > intTotPaginas) Or (frmPrinter.PrintDocumentVolanteMega.PrinterSettings.ToPage > intTotPaginas) Then
                MsgBox("Corrija Intervalo de impressão. No máximo " & intTotPaginas & " páginas.", MsgBoxStyle.Information, "Página não existe...")
            Else
                variavel = 10
            End If
        Loop

        If blCancel = True Then
            Exit Sub
        End If

        frmPrinter.PrintDocumentVolanteMega.DefaultPageSettings = frmPrinter.PageSetupDialog1.PageSettings
        Try
            frmPrinter.PrintDocumentVolanteQuina.Print()
        Catch ex As System.Exception
            MsgBox("Falha ao imprimir volantes." & vbCrLf & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Compares every game in arrCard with all draws up to the last one and fills the module hit
    ''' arrays. It then shows the quina results while a progress dialog runs on another thread. With
    ''' an empty list or empty arrCard nothing is reset.
    ''' </summary>
    Private Sub btnCompara_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompara.Click

        'Compara os jogos com os resultados dos sorteios...
        Dim intCont As Integer = lstJogosCalculados.Items.Count

        Dim tmpCard1 As String
        Dim tmpCard2 As String
        Dim tmpCard3 As String
        Dim tmpCard4 As String
        Dim tmpCard5 As String

        If intCont <= 0 Then

        Else
            If arrCard.Count < 1 Then
                Exit Sub
            End If

            ' Module hit lists and counters are cleared so the totals shown afterwards belong to
            ' this run only.
            arrSena.Clear()
            arrQuina.Clear()
            arrQuadra.Clear()
            arrTerno.Clear()

            txtAcerto.Visible = True

            lblTerno.Text = ""
            lblQuina.Text = ""
            lblQuadra.Text = ""
            lblTerno.Text = ""

            intTerno = 0
            intQuadra = 0
            intQuina = 0
            intSena = 0
            ' Setting Checked does not raise the Click handler, so the quina grid is filled
            ' explicitly after the loop.
            rdAquina.Checked = True
            dvwAcerto.Rows.Clear() 'apaga os quadrinhos...
            txtAcerto.Visible = False

            'Apresenta o cursor de aguarde em todos os controles...
            Cursor.Current = Cursors.WaitCursor

            ' The last draw number sizes the hit arrays. For "1234", indexes 0 to 1233 are created
            ' and index i stands for draw i + 1. "0" ends the run before the arrays are resized.
            Dim strNextSorteio As String = NumeroSequencialUltimoSorteio()
            If strNextSorteio = "0" Then
                Exit Sub
            End If

            ReDim arrQuinaInt(CInt(strNextSorteio) - 1)
            ReDim arrQuadraInt(CInt(strNextSorteio) - 1)
            ReDim arrTernoInt(CInt(strNextSorteio) - 1)

            ReDim arrQuinaStr(CInt(strNextSorteio) - 1)
            ReDim arrQuadraStr(CInt(strNextSorteio) - 1)
            ReDim arrTernoStr(CInt(strNextSorteio) - 1)

            ' The progress dialog runs modally on its own thread so this loop keeps running.
            ' fimBar starts False and is checked after each game.
            barThreadR = New System.Threading.Thread(New Threading.ThreadStart(AddressOf ThreadBarCompararJogosSorteios))
            barThreadR.Name = "ThreadBarR"
            fimBar = False
            barThreadR.Start()

            For intCard As Integer = 0 To arrCard.Count - 1
                Dim tmpCard As String = CStr(arrCard(intCard))
                ' Each game string must hold at least ten characters, read as five two-character
                ' numbers. "0512233447" gives "05", "12", "23", "34" and "47"; a shorter string
                ' makes Substring throw.
                tmpCard1 = tmpCard.Substring(0, 2)
                tmpCard2 = tmpCard.Substring(2, 2)
                tmpCard3 = tmpCard.Substring(4, 2)
                tmpCard4 = tmpCard.Substring(6, 2)
                tmpCard5 = tmpCard.Substring(8, 2)

                ' The match count is zeroed before each game, so MatchQuinaQuina starts every game
                ' from zero.
                intMatch = 0

                MatchQuinaQuina(tmpCard1, tmpCard2, tmpCard3, tmpCard4, tmpCard5)

                ' Publishes the index of the game just processed through a module variable.
                intCountCardTemp = intCard
                ' When fimBar turns True mid-run, the progress thread is closed and the method
                ' returns before the counters and grid are updated.
                If fimBar = True Then
                    FecharBar(barThreadR)
                    Exit Sub
                End If
            Next

            ' Counters are written only after every game has been compared.
            lblTerno.Text = intTerno
            lblQuadra.Text = intQuadra
            lblQuina.Text = intQuina
            Cursor.Current = Cursors.Default
            txtAcerto.Visible = False 'em tempo de execução ele já está setado visible.
            dvwAcerto.Visible = True
            MostrarAcertosParaQuina()
            ' The progress thread is closed only after the grid has been filled.
            FecharBar(barThreadR) 'fecha o thread de progresso...


        End If

    End Sub

    ''' <summary>
    ''' Runs on barThreadR. The bar goes from 0 to arrCard.Count - 1 in steps of 1, one step per
    ''' game index, and ShowDialog blocks this thread until the dialog closes.
    ''' </summary>
    Private Sub ThreadBarCompararJogosSorteios()
        Dim frmR As New frmBarR
        frmR.pBarR.Maximum = arrCard.Count - 1
        frmR.pBarR.Minimum = 0
        frmR.pBarR.Step = 1
        frmR.ShowDialog()
    End Sub


    ''' <summary>
    ''' Adds one grid row per draw with a non-zero quina count, numbered from 1; draws with zero are
    ''' skipped. A Nothing array shows nothing.
    ''' </summary>
    Private Sub MostrarAcertosParaQuina()
        'A funcao comparJogoSorteio() joga no vetor arrQuinaInt os acertos do sorteio X do jogo Y
        'Se o vetor não foi iniciado entao retorna vazio....
        If arrQuinaInt Is Nothing Then
            Exit Sub
        End If
        For i As Integer = 0 To arrQuinaInt.Length - 1
            If CInt(arrQuinaInt.GetValue(i)) = 0 Then
                Continue For
            Else

            End If
            ' Row values are the draw number (index + 1), the count, and the string stored at the
            ' same index of arrQuinaStr, so both arrays must be at least as long as arrQuinaInt.
            dvwAcerto.Rows.Add(CStr(i + 1), CStr(arrQuinaInt.GetValue(i)), CStr(arrQuinaStr.GetValue(i)))
        Next
    End Sub

    ''' <summary>
    ''' Same as the quina view but reads arrTernoInt and arrTernoStr.
    ''' </summary>
    Private Sub MostrarAcertosParaTerno()
        'A funçao comparJogoSorteio() joga no vetor arrTernoInt os acertos do sorteio X do jogo Y
        If arrTernoInt Is Nothing Then
            Exit Sub
        End If
        For i As Integer = 0 To arrTernoInt.Length - 1
            If CInt(arrTernoInt.GetValue(i)) = 0 Then
                Continue For    'vai para o proximo valor da variavel de controle...
            Else

            End If
            dvwAcerto.Rows.Add(CStr(i + 1), CStr(arrTernoInt.GetValue(i)), CStr(arrTernoStr.GetValue(i)))
        Next
    End Sub

    ''' <summary>
    ''' Same as the quina view but reads arrQuadraInt and arrQuadraStr.
    ''' </summary>
    Private Sub MostrarAcertosParaQuadra()
        Dim dezSena As String
        'A funçao comparJogoSorteio() joga nos vetores arrQuadraInt e arrQuadraStr os acertos dos sorteios e os seus numeros em string
        If arrQuadraInt Is Nothing Then
            Exit Sub
        End If

        For i As Integer = 0 To arrQuadraInt.Length - 1
            If CInt(arrQuadraInt.GetValue(i)) = 0 Then
                Continue For
            Else

            End If
            ' Builds a text of draw, count and numbers; only the row added below reaches the grid.
            dezSena = CStr(i + 1) & " - " & CStr(arrQuadraInt.GetValue(i)) & " * " & CStr(arrQuadraStr.GetValue(i))
            dvwAcerto.Rows.Add(CStr(i + 1), CStr(arrQuadraInt.GetValue(i)), CStr(arrQuadraStr.GetValue(i)))
        Next
    End Sub

    ''' <summary>
    ''' One handler serves all three result radio buttons. It keeps them mutually exclusive within
    ''' their parent container and rebuilds the grid for the chosen category.
    ''' </summary>
    Private Sub rdAquina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdAquina.Click, rdAterno.Click, rdAquadra.Click

        'Quando se troca de radiobutton , automaticamente troca o conteudo 
        'do gridview scrollbar.....

        'Implementa o clique exclusivo para radiobuttons de um grupo de windows...
        Dim rdCmdquina As RadioButton = CType(sender, RadioButton)
        ' A button that is not yet checked unchecks every RadioButton sharing its parent and then
        ' checks itself. An already checked one goes straight to the refresh.
        If rdCmdquina.Checked = False Then
            For Each crlcmd As Control In rdCmdquina.Parent.Controls
                If TypeOf crlcmd Is RadioButton Then
                    DirectCast(crlcmd, RadioButton).Checked = False
                End If
            Next
            rdCmdquina.Checked = True
        Else
            'Continua...
        End If

        ' The grid is always cleared first, so an empty list leaves it empty.
        dvwAcerto.Rows.Clear() 'apaga os quadrinhos...
        txtAcerto.Visible = False
        If lstJogosCalculados.Items.Count <= 0 Then
            Exit Sub
        End If

        ' Chooses the view by control name, so the names must match these strings exactly. Any
        ' other name leaves the grid empty.
        If rdCmdquina.Name = "rdAquina" Then
            MostrarAcertosParaQuina()
        ElseIf rdCmdquina.Name = "rdAquadra" Then
            MostrarAcertosParaQuadra()
        ElseIf rdCmdquina.Name = "rdAterno" Then
            MostrarAcertosParaTerno()
        Else

        End If

    End Sub


End Class

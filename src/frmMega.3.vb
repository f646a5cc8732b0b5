' Event handlers and helpers for the lottery form. They filter candidate cards, compare the
' generated cards in arrCard against past draws, check a single typed game, print or preview game
' lists and tickets through frmPrint, and reset shared state. Cards are twelve-character strings
' holding six two-digit numbers. Comparisons fill arrSena, arrQuina, arrQuadra and the intSena,
' intQuina and intQuadra counters, which the prize radio buttons then redisplay. The printing
' globals pageNumber and intCountCard are seeded here before a PrintDocument runs, and any
' criterion change wipes arrCard and all results.
Imports System.Management
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Media

Partial Public Class frmMega
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filters one candidate card. Each argument needs at least two characters. The card is kept
    ''' only if no character at index 1, and no character at index 0, is shared by three or more of
    ''' the five arguments. This limit of two matches the "DUAS dezenas por linha e DUAS dezenas por
    ''' coluna" text built in ConfigurarCabecalho.
    ''' </summary>
    Public Sub CardTestQuinaDuasDuas(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String)
        Dim StrCompara1, StrCompara2, StrCompara3, StrCompara4, StrCompara5 As String
        Dim iguais As Integer = 0
        StrCompara1 = quatro.Substring(1, 1)
        StrCompara2 = tres.Substring(1, 1)
        StrCompara3 = dois.Substring(1, 1)
        StrCompara4 = um.Substring(1, 1)
        StrCompara5 = zero.Substring(1, 1)
        ' a linha A pode ter virado duas.
        If StrCompara1 = StrCompara2 Then iguais += 1
        If StrCompara1 = StrCompara3 Then iguais += 1
        If StrCompara1 = StrCompara4 Then iguais += 1
        If StrCompara1 = StrCompara5 Then iguais += 1
        ' iguais counts how many of the other four repeat quatro's character, so 2 or more means
        ' at least three share it. For example, second characters "3","5","3","8","3" for quatro,
        ' tres, dois, um and zero give iguais 2, and the empty branch drops the card without
        ' adding it.
        If iguais >= 2 Then ' linha A retirada
        Else
            ' Scanning each earlier argument only against the later ones covers every triple: in
            ' any three equal values, the earliest one finds the other two. um needs no scan of
            ' its own because only zero follows it.
            iguais = 0
            If StrCompara2 = StrCompara3 Then iguais += 1
            If StrCompara2 = StrCompara4 Then iguais += 1
            If StrCompara2 = StrCompara5 Then iguais += 1
            If iguais >= 2 Then Exit Sub
            iguais = 0
            If StrCompara3 = StrCompara4 Then iguais += 1
            If StrCompara3 = StrCompara5 Then iguais += 1
            If iguais >= 2 Then Exit Sub
            iguais = 0
            Dim H As Integer = 0
            Dim StrTemp1, StrTemp2, StrTemp3, StrTemp4, StrTemp5 As String
            ' Same three-way scan as above, now on the first character; any triple again rejects
            ' the card through Exit Sub.
            StrTemp1 = quatro.Substring(0, 1)
            StrTemp2 = tres.Substring(0, 1)
            StrTemp3 = dois.Substring(0, 1)
            StrTemp4 = um.Substring(0, 1)
            StrTemp5 = zero.Substring(0, 1)
            If StrTemp1 = StrTemp2 Then H += 1
            If StrTemp1 = StrTemp3 Then H += 1
            If StrTemp1 = StrTemp4 Then H += 1
            If StrTemp1 = StrTemp5 Then H += 1
            If H >= 2 Then Exit Sub
            H = 0
            If StrTemp2 = StrTemp3 Then H += 1
            If StrTemp2 = StrTemp4 Then H += 1
            If StrTemp2 = StrTemp5 Then H += 1
            If H >= 2 Then Exit Sub
            H = 0
            If StrTemp3 = StrTemp4 Then H += 1
            If StrTemp3 = StrTemp5 Then H += 1
            If H >= 2 Then Exit Sub
            H = 0
            Dim NewCard As String
            ' A card that passes is built from the form-level strZero through strQuatro fields, in
            ' that order, and added to arrCard.
            NewCard = strZero & strUm & strDois & strTres & strQuatro
            arrCard.Add(NewCard)
        End If
    End Sub

    ''' <summary>
    ''' Full reset of the number grid and of every generated or compared result. The For Each casts
    ''' each control in pnlN to TextBox, so any other control type placed there would throw.
    ''' </summary>
    Private Sub btnLimparNum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLimparNum.Click
        Dim i As TextBox
        For Each i In pnlN.Controls
            i.BackColor = Color.White
            i.ForeColor = Color.Black
        Next
        lblNum.Text = ""
        lblTotal.Text = ""
        intTN = 0
        arrNum.Clear()
        arrCard.Clear()
        ' The list is cleared before rdASena is checked. If the check changes,
        ' rdASena_CheckedChanged then finds no listed games and skips MostrarAcertosParaSena.
        lstJogosCalculados.Items.Clear()
        rdASena.Checked = True
        arrSena.Clear()
        arrQuina.Clear()
        arrQuadra.Clear()
        txtAcerto.Visible = True
        btnListarAcerto.Enabled = False
        arrSena.Clear()
        arrQuina.Clear()
        arrQuadra.Clear()
        lblQuadra.Text = ""
        lblQuina.Text = ""
        lblSena.Text = ""
    End Sub

    ''' <summary>
    ''' Compares every card in arrCard with the past draws. The loop runs on the UI thread while a
    ''' progress dialog runs on a second thread.
    ''' </summary>
    Private Sub btnComparar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCompara.Click
        Dim cont As Integer
        If arrCard.Count < 1 Then Exit Sub
        LimparPanelAcertos()
        LimparTxtAcerto()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' A result of "0" is treated as no draw being available and stops before any array is
        ' sized or any thread is started.
        Dim NumSorteio As String = NumeroSequencialUltimoSorteio()
        If NumSorteio = "0" Then Exit Sub Else lblRes.Text = NumSorteio
        ' The six result arrays get one slot per draw: a last draw number of 2500 gives iInd 2499,
        ' so indexes run from 0 to 2499.
        Dim iInd As Integer = CInt(NumSorteio) - 1
        ReDim arrSenaInt(iInd)
        ReDim arrQuinaInt(iInd)
        ReDim arrQuadraInt(iInd)
        ReDim arrSenaStr(iInd)
        ReDim arrQuinaStr(iInd)
        ReDim arrQuadraStr(iInd)
        ' frmBarR is shown from its own thread so its modal dialog keeps painting while this loop
        ' holds the UI thread. fimBar must be false before Start, or the loop stops after the
        ' first card.
        barThreadR = New Threading.Thread(AddressOf ThreadBarCompararJogosSorteios)
        barThreadR.Name = "ThreadBarR"
        fimBar = False
        barThreadR.Start()
        For cont = 0 To arrCard.Count - 1
            Dim strCard As String = arrCard(cont)
            ' These locals shadow the form-level fields of the same names. strZero takes the fifth
            ' pair at offset 8, not the first.
            Dim strUm As String = strCard.Substring(0, 2)
            Dim strDois As String = strCard.Substring(2, 2)
            Dim strTres As String = strCard.Substring(4, 2)
            Dim strQuatro As String = strCard.Substring(6, 2)
            Dim strZero As String = strCard.Substring(8, 2)
            ' intMatch goes back to zero for each card before MatchSena works on it.
            intMatch = 0
            Dim strSeisMega As String = strCard.Substring(10, 2)
            MatchSena(strUm, strDois, strTres, strQuatro, strZero, strSeisMega)
            ' intCountCardTemp holds the index of the card just compared.
            intCountCardTemp = cont
            ' Once fimBar is true, the progress thread is aborted and the method leaves without
            ' filling the labels or restoring the cursor.
            If fimBar = True Then ' thread terminada por mim e rodar novamente
                barThreadR.Abort()
                Exit Sub
            End If
        Next
        ' The integer counters become label text through implicit conversion.
        lblQuadra.Text = intQuadra
        lblQuina.Text = intQuina
        lblSena.Text = intSena
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        txtAcerto.Visible = False
        btnListarAcerto.Visible = False
        dvwAcerto.Visible = True
        MostrarAcertosParaSena()
        ' Aborting the progress thread also ends the modal frmBarR running on it.
        barThreadR.Abort()
    End Sub

    ''' <summary>
    ''' Previews the game list. The print dialog starts from PrintDocumentList's settings and its
    ''' choice is written back, and the page setup dialog works the same way. Cancelling either
    ''' dialog returns without a preview. ConfigurarCabecalho runs just before, so the header fields
    ''' match the current radio selections.
    ''' </summary>
    Private Sub btnPreviewList_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frmPr As New frmPrint
        frmPr.PrintDialog1.PrinterSettings = frmPr.PrintDocumentList.PrinterSettings
        Dim result As DialogResult = frmPr.PrintDialog1.ShowDialog()
        If result = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        frmPr.PrintDocumentList.PrinterSettings = frmPr.PrintDialog1.PrinterSettings
        frmPr.PageSetupDialog1.PageSettings = frmPr.PrintDocumentList.DefaultPageSettings
        result = frmPr.PageSetupDialog1.ShowDialog()
        If result = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        frmPr.PrintDocumentList.DefaultPageSettings = frmPr.PageSetupDialog1.PageSettings
        ConfigurarCabecalho()
        frmPr.PrintPreviewDialogMega.Document = frmPr.PrintDocumentList
        frmPr.PrintPreviewDialogMega.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checks one game typed into pnlSS against the draws through MatchSenaSorteioVolante. It runs
    ''' only while arrCard holds cards, although it never reads arrCard.
    ''' </summary>
    Private Sub btnCompararUmJogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCompararUmJogo.Click
        Dim RetMsg As Integer
        If arrCard.Count <= 0 Then Exit Sub
        Dim ptxt As New TextBox
        Dim arrJogoSelecionado As New ArrayList
        For Each ptxt In pnlSS.Controls
            ' The first blank box stops the whole method with a message, and nothing is compared.
            ' MsgBox style 0 + 64 + 0 means OK button only with the information icon.
            If Trim(ptxt.Text) = "" Then
                RetMsg = MsgBox("Preencha as seis dezenas.", 0 + 64 + 0, "Dezenas insuficientes...")
                Exit Sub
            End If
            ' OrElse short-circuits, so CInt runs only after IsNumeric has passed. Accepted values
            ' are 1 to 60 inclusive.
            If Not IsNumeric(ptxt.Text) OrElse CInt(ptxt.Text) < 1 OrElse CInt(ptxt.Text) > 60 Then
                RetMsg = MsgBox("Valores digitados devem ser menores que 60.", 0 + 64 + 0, "Valores indevidos...")
                ptxt.SelectAll()
                ptxt.Focus()
                Exit Sub
            Else
                ' Format "0#" pads to two digits and writes the result back into the box, so 7
                ' becomes "07". Because padding happens before the duplicate test, "7" and "07"
                ' count as the same number.
                ptxt.Text = Format(CInt(ptxt.Text), "0#")
                arrJogoSelecionado.Add(Trim(ptxt.Text))
            End If
        Next ptxt
        Dim j, k As Integer
        ' Every ordered pair is compared, so a duplicate would be seen twice, but the first hit
        ' already exits.
        For j = 0 To arrJogoSelecionado.Count - 1
            For k = 0 To arrJogoSelecionado.Count - 1
                If j <> k Then
                    If CStr(arrJogoSelecionado(j)) = CStr(arrJogoSelecionado(k)) Then
                        RetMsg = MsgBox("Dezenas estão com valores repetidos.", 0 + 64 + 0, "Dezenas repetidas...")
                        Exit Sub
                    End If
                End If
            Next k
        Next j
        LimparPanelAcertos()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' Joining the padded values gives a twelve-character card such as "050912233460", which is
        ' sliced below the same way btnComparar_Click slices arrCard entries. Fewer than six boxes
        ' in pnlSS would make Substring(10, 2) throw.
        Dim pp As String = ""
        For k = 0 To arrJogoSelecionado.Count - 1
            pp &= CStr(arrJogoSelecionado(k))
        Next
        arrJogoSelecionado.Clear()
        arrJogoSelecionado.Add(pp)
        Dim strCard As String = arrJogoSelecionado(0)
        Dim strUm As String = strCard.Substring(0, 2)
        Dim strDois As String = strCard.Substring(2, 2)
        Dim strTres As String = strCard.Substring(4, 2)
        Dim strQuatro As String = strCard.Substring(6, 2)
        Dim strZero As String = strCard.Substring(8, 2)
        Dim strSeisMega As String = strCard.Substring(10, 2)
        ' The counters start from zero so the labels show only this game's hits.
        intQuadra = 0
        intQuina = 0
        intSena = 0
        MatchSenaSorteioVolante(strUm, strDois, strTres, strQuatro, strZero, strSeisMega)
        lblQuadra.Text = intQuadra
        lblQuina.Text = intQuina
        lblSena.Text = intSena
        txtAcerto.Visible = False
        btnListarAcerto.Visible = False
        If arrSena.Count > 0 Then
            For x = 0 To arrSena.Count - 1
                Dim pb As String = CStr(arrSena(x))
            Next
        Else
            Dim yyy As String = "Sem acerto para Sena."
        End If
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Prepares the header globals used when printing the list: intCountCard goes back to 0, the
    ''' title is fixed, and strCriterio becomes the game type plus the combination rule. If neither
    ''' rdSena nor rdQuina is checked, strCriterio is not reassigned, and the rule text is appended
    ''' to whatever it held before.
    ''' </summary>
    Private Sub ConfigurarCabecalho()
        intCountCard = 0
        strTituloJogo = "MEGA - SENA ***"
        If rdSena.Checked = True Then
            strCriterio = "Sena - "
        ElseIf rdQuina.Checked = True Then
            strCriterio = "Quina - "
        End If
        If rdTodas.Checked = True Then
            strCriterio &= "todas as combinações possíveis."
        ElseIf rdUmaUma.Checked = True Then
            strCriterio &= "UMA dezena por linha e UMA dezena por coluna."
        ElseIf rdDuasUma.Checked = True Then
            strCriterio &= "DUAS dezenas por linha e UMA dezena por coluna."
        ElseIf rdUmaDuas.Checked = True Then
            strCriterio &= "UMA dezena por linha e DUAS dezenas por coluna."
        ElseIf rdDuasDuas.Checked = True Then
            strCriterio &= "DUAS dezenas por linha e DUAS dezenas por coluna."
        End If
    End Sub
    ''' <summary>
    ''' Prints the game list after the same print and page setup dialogs as the preview. With no
    ''' cards, it shows a message and empties the list instead. A printing exception is reported in
    ''' a message box rather than raised.
    ''' </summary>
    Private Sub btnPrintList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintList.Click
        If arrCard.Count <= 0 Then
            Dim retMsg As Integer
            retMsg = MsgBox("Escolha as dezenas e clique em -Calcular Jogos- para criar os jogos. ", 0 + 64 + 0, "Não há jogos a imprimir...")
            lstJogosCalculados.Items.Clear()
        Else
            Dim frmPr As New frmPrint
            frmPr.PrintDialog1.PrinterSettings = frmPr.PrintDocumentList.PrinterSettings
            Dim result As DialogResult = frmPr.PrintDialog1.ShowDialog()
            If result = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            frmPr.PrintDocumentList.PrinterSettings = frmPr.PrintDialog1.PrinterSettings
            frmPr.PageSetupDialog1.PageSettings = frmPr.PrintDocumentList.DefaultPageSettings
            result = frmPr.PageSetupDialog1.ShowDialog()
            If result = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            frmPr.PrintDocumentList.DefaultPageSettings = frmPr.PageSetupDialog1.PageSettings
            ConfigurarCabecalho()
            Try
                frmPr.PrintDocumentList.Print()
            Catch ex As Exception
                Dim retMsg As Integer
                retMsg = MsgBox("Falha ao imprimir..." & vbNewLine & ex.Message)
                Exit Sub
            End Try
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Previews the tickets. It first makes sure the chosen page range exists, then seeds the
    ''' starting page and card for PrintDocumentVolanteMega.
    ''' </summary>
    Private Sub btnPreviewVolante_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim paginas As Integer
        If arrCard.Count <= 0 Then
            Dim retMsg As Integer
            retMsg = MsgBox("Não há volantes para imprimir!", 0 + 48 + 0, "Imprimir volantes...")
            Exit Sub
        End If
        Dim frmPr As New frmPrint
        Dim result As DialogResult
        Dim sair As Integer = 5
        Dim canc As Boolean = False
        ' sair stays 5 while the chosen range is invalid and becomes 10 once it is accepted.
        ' Cancel leaves through canc instead.
        Do While sair = 5
            frmPr.PrintDialog1.PrinterSettings = frmPr.PrintDocumentVolanteMega.PrinterSettings
            result = frmPr.PrintDialog1.ShowDialog()
            If result = Windows.Forms.DialogResult.Cancel Then
                canc = True
                Exit Do
            End If
            frmPr.PrintDocumentVolanteMega.PrinterSettings = frmPr.PrintDialog1.PrinterSettings
            ' Twelve cards fit on a page, rounded up: 25 cards give 25 \ 12 = 2 with a remainder,
            ' so 3 pages, while 24 cards give exactly 2.
            If arrCard.Count Mod 12 = 0 Then
                paginas = arrCard.Count \ 12
            Else
                paginas = arrCard.Count \ 12 + 1
            End If
            ' A From or To page beyond the last page shows the maximum and reopens the print
            ' dialog.
            If frmPr.PrintDocumentVolanteMega.PrinterSettings.FromPage > paginas Or _
                frmPr.PrintDocumentVolanteMega.PrinterSettings.ToPage > paginas Then
                Dim retMsg As Integer
                retMsg = MsgBox("Corrija Intervalo de impressão. No máximo " & CStr(paginas) & " páginas.", 0 + 64 + 0, "Página não existe...")
            Else
                sair = 10
            End If
        Loop
        If canc = True Then Exit Sub
        frmPr.PageSetupDialog1.PageSettings = frmPr.PrintDocumentVolanteMega.DefaultPageSettings
        result = frmPr.PageSetupDialog1.ShowDialog()
        If result = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        frmPr.PrintDocumentVolanteMega.DefaultPageSettings = frmPr.PageSetupDialog1.PageSettings
        ' A FromPage of 1 or less (0 when no range is chosen) starts at page 1 and card 0.
        ' Otherwise 12 cards are skipped per earlier page, so FromPage 3 starts at card 24.
        If frmPr.PrintDocumentVolanteMega.PrinterSettings.FromPage <= 1 Then
            pageNumberInicial = 1
            intCountCardInicial = 0
        Else
            pageNumberInicial = frmPr.PrintDocumentVolanteMega.PrinterSettings.FromPage
            intCountCardInicial = (pageNumberInicial - 1) * 12
        End If
        pageNumber = pageNumberInicial
        intCountCard = intCountCardInicial
        frmPr.PrintPreviewDialogMega.Document = frmPr.PrintDocumentVolanteMega
        frmPr.PrintPreviewDialogMega.ShowDialog()
    End Sub
    ''' <summary>
    ''' Prints the tickets with the same page-range loop as the preview. pageNumber is reset to 1
    ''' first.
    ''' </summary>
    Private Sub btnPrintVolante_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintVolante.Click
        If arrCard.Count <= 0 Then
            lstJogosCalculados.Items.Clear()
            Dim retMsg As Integer
            retMsg = MsgBox("Escolha as dezenas e clique em -Calcular Jogos- para criar os jogos. ", 0 + 64 + 0, "Não há volantes a imprimir...")
            Exit Sub
        End If
        pageNumber = 1
        Dim paginas As Integer
        Dim frmPr As New frmPrint
        Dim result As DialogResult
        Dim sair As Integer = 5
        Dim canc As Boolean = False
        Do While sair = 5
            frmPr.PrintDialog1.PrinterSettings = frmPr.PrintDocumentVolanteMega.PrinterSettings
            result = frmPr.PrintDialog1.ShowDialog()
            If result = Windows.Forms.DialogResult.Cancel Then
                canc = True
                Exit Do
            End If
            frmPr.PrintDocumentVolanteMega.PrinterSettings = frmPr.PrintDialog1.PrinterSettings
            If arrCard.Count Mod 12 = 0 Then
                paginas = arrCard.Count \ 12
            Else
                paginas = arrCard.Count \ 12 + 1
            End If
            If frmPr.PrintDocumentVolanteMega.PrinterSettings.FromPage > paginas Or _
                frmPr.PrintDocumentVolanteMega.PrinterSettings.ToPage > paginas Then
                Dim retMsg As Integer
                retMsg = MsgBox("Corrija Intervalo de impressão. No máximo " & CStr(paginas) & " páginas.", 0 + 64 + 0, "Página não existe...")
            Else
                sair = 10
            End If
        Loop
        If canc = True Then Exit Sub
        ' Margins are zeroed before page setup, so the dialog opens showing zero margins and any
        ' values the user enters replace them.
        frmPr.PrintDocumentVolanteMega.DefaultPageSettings.Margins.Left = 0
        frmPr.PrintDocumentVolanteMega.DefaultPageSettings.Margins.Top = 0
        frmPr.PrintDocumentVolanteMega.DefaultPageSettings.Margins.Right = 0
        frmPr.PrintDocumentVolanteMega.DefaultPageSettings.Margins.Bottom = 0
        frmPr.PageSetupDialog1.PageSettings = frmPr.PrintDocumentVolanteMega.DefaultPageSettings
        result = frmPr.PageSetupDialog1.ShowDialog()
        If result = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        frmPr.PrintDocumentVolanteMega.DefaultPageSettings = frmPr.PageSetupDialog1.PageSettings
        Try
            frmPr.PrintDocumentVolanteMega.Print()
        Catch ex As Exception
            Dim retMsg As Integer
            retMsg = MsgBox("Falha ao imprimir volantes." & vbNewLine & ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Prints the tickets at once, with the default settings of a new frmPrint and no dialogs,
    ''' starting from page 1 and card 0.
    ''' </summary>
    Private Sub OLDDDbtnPrintVolante_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If arrCard.Count <= 0 Then
            Dim retMsg As Integer
            retMsg = MsgBox("Escolha as dezenas e clique em -Calcular Jogos- para criar os jogos. ", 0 + 64 + 0, "Não há volantes a imprimir...")
            lstJogosCalculados.Items.Clear()
            Exit Sub
        Else
            pageNumberInicial = 1
            intCountCardInicial = 0
            pageNumber = pageNumberInicial
            intCountCard = intCountCardInicial
            Try
                Dim frmPr As New frmPrint
                frmPr.PrintDocumentVolanteMega.Print()
            Catch ex As Exception
                Dim retMsg As Integer
                retMsg = MsgBox("Falha ao imprimir volantes." & vbNewLine & ex.Message)
                Exit Sub
            End Try
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Sorts the result list for the selected prize type in place with the ArrayList default
    ''' comparison, so the sorted order remains for later readers. txtAcerto is hidden only when
    ''' that list has entries.
    ''' </summary>
    Private Sub btnListarAcerto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListarAcerto.Click
        ' Maiores premios normalmente possuem menos 
        ' ganhadores. Chega a exibir informacao nao 
        ' necessaria. ja coloquei como informacoes 
        ' ordenadas nas variaveis.
        If rdASena.Checked = True Then ' exibir variaveis de sena
            If arrSena.Count > 0 Then
                arrSena.Sort() ' ordenar jogo ganhadores
                For x = 0 To arrSena.Count - 1
                    Dim pb As String = CStr(arrSena(x))
                Next
                txtAcerto.Visible = False
            End If
        ElseIf rdAquina.Checked = True Then ' exibir variaveis de quina
            If arrQuina.Count > 0 Then
                arrQuina.Sort()
                For x = 0 To arrQuina.Count - 1
                    Dim pb As String = CStr(arrQuina(x))
                Next
                txtAcerto.Visible = False
            End If
        ElseIf rdAquadra.Checked = True Then ' Exibir variaveis de quadra
            If arrQuadra.Count > 0 Then
                arrQuadra.Sort()
                For x = 0 To arrQuadra.Count - 1
                    Dim pb As String = CStr(arrQuadra(x))
                Next
                txtAcerto.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking. Switching between the prize buttons
    ''' therefore also runs the handler of the button losing the check. Each handler clears the text
    ''' and redisplays results only when lstJogosCalculados has games.
    ''' </summary>
    Private Sub rdAquadra_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdAquadra.CheckedChanged
        LimparTxtAcerto()
        If lstJogosCalculados.Items.Count <= 0 Then Exit Sub
        MostrarAcertosParaQuadra()
    End Sub

    Private Sub rdAquina_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdAquina.CheckedChanged
        LimparTxtAcerto()
        If lstJogosCalculados.Items.Count <= 0 Then Exit Sub
        MostrarAcertosParaQuina()
    End Sub

    Private Sub rdASena_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdASena.CheckedChanged
        LimparTxtAcerto()
        If lstJogosCalculados.Items.Count <= 0 Then Exit Sub
        MostrarAcertosParaSena()
    End Sub

    ''' <summary>
    ''' ShowDialog runs a message loop on this thread and blocks until the dialog closes, which
    ''' keeps both the thread and frmBar alive. A non-modal Show would let the thread end at once.
    ''' </summary>
    Private Sub ThreadBarCalcularJogos()
        Dim bar As New frmBar
        bar.ShowDialog() ' muito importante
    End Sub

    ''' <summary>
    ''' The bar runs from 0 to arrCard.Count - 1 in steps of one, one step per card; with a single
    ''' card the maximum is 0. The thread ends when the dialog closes or when btnComparar_Click
    ''' aborts it.
    ''' </summary>
    Private Sub ThreadBarCompararJogosSorteios()
        Dim bar As New frmBarR
        bar.pBarR.Maximum = arrCard.Count - 1
        bar.pBarR.Minimum = 0
        bar.pBarR.Step = 1
        bar.ShowDialog()
    End Sub

    ''' <summary>
    ''' Clears totals, chosen numbers, listed games and hit results, but keeps arrCard and leaves
    ''' btnListarAcerto enabled.
    ''' </summary>
    Private Sub LimparFrameMega()
        lblTotal.Text = ""
        totalJogos = 0
        arrNum.Clear()
        lstJogosCalculados.Items.Clear()
        arrSena.Clear() ' cada dimensao contem 1 string para cada cartao
        arrQuina.Clear()
        arrQuadra.Clear()
        rdASena.Checked = True
        txtAcerto.Visible = True
        btnListarAcerto.Enabled = True
        lblQuadra.Text = ""
        lblQuina.Text = ""
        lblSena.Text = ""
    End Sub

    ''' <summary>
    ''' Clears only hit results and counters, keeping the cards; it runs before each comparison.
    ''' rdASena is checked last, so its handler, if it runs, sees arrays that are already empty.
    ''' </summary>
    Private Sub LimparPanelAcertos()
        arrSena.Clear() ' cada dimensao contem 1 string para cada cartao
        arrQuina.Clear()
        arrQuadra.Clear()
        txtAcerto.Visible = True
        btnListarAcerto.Enabled = True
        lblSena.Text = ""
        lblQuina.Text = ""
        lblQuadra.Text = ""
        intQuadra = 0
        intQuina = 0
        intSena = 0
        rdASena.Checked = True ' coloca varivel rb selecionada
    End Sub

    ''' <summary>
    ''' A criterion change makes the generated cards obsolete, so arrCard is cleared as well and
    ''' btnListarAcerto is disabled, unlike in LimparFrameMega.
    ''' </summary>
    Private Sub LimparAoMudarCriterio()
        lblTotal.Text = ""
        arrNum.Clear()
        arrCard.Clear()
        lstJogosCalculados.Items.Clear()
        rdASena.Checked = True
        arrSena.Clear()
        arrQuina.Clear()
        arrQuadra.Clear()
        txtAcerto.Visible = True
        btnListarAcerto.Enabled = False
        lblQuadra.Text = ""
        lblQuina.Text = ""
        lblSena.Text = ""
    End Sub

    Private Sub btnFechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each criterion button runs the reset on both check and uncheck, so one switch resets twice.
    ''' Running it again leaves the same state.
    ''' </summary>
    Private Sub rdTodas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdTodas.CheckedChanged
        LimparAoMudarCriterio()
    End Sub

    Private Sub rdUmaUma_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdUmaUma.CheckedChanged
        LimparAoMudarCriterio()
    End Sub

    Private Sub rdDuasUma_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdDuasUma.CheckedChanged
        LimparAoMudarCriterio()
    End Sub

    Private Sub rdUmaDuas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdUmaDuas.CheckedChanged
        LimparAoMudarCriterio()
    End Sub

    Private Sub rdDuasDuas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdDuasDuas.CheckedChanged
        LimparAoMudarCriterio()
    End Sub

End Class

' These are the main form's handlers and helpers for lottery cards (volantes) held in arrCard.
' Each card is a string of concatenated two-digit numbers, 12 characters for six numbers. The
' filter routines add cards to arrCard only if they pass a line/column spread rule. The comparison
' handlers split each card into two-character numbers and pass them to the matcher routines, which
' fill the hit lists arrSena, arrQuina and arrQuadra and the counters shown in the labels. The
' print handlers set the shared paging fields (pageNumber, intCountCard) before the preview
' starts. The clearing helpers reset that shared state at different depths.
Imports System.Threading
Imports System.Net.NetworkInformation
Imports System.Drawing.Printing
Imports System.Management

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Keeps a six-number card only if no first character and no second character occurs more than
    ''' twice among the six arguments. Each value is counted against the values after it, so a
    ''' value's first occurrence sees all its repeats. For example, second characters 1,1,3,4,1,6
    ''' give the first "1" a count of 2, and the card is rejected. Each argument needs at least two
    ''' characters, or Substring throws.
    ''' </summary>
    Sub CardTestSenaDuasDuas(ByVal zero As String, ByVal um As String, ByVal dois As String, _
ByVal tres As String, ByVal quatro As String, ByVal cinco As String)
        Dim vcinco, vquatro, vtres, vdois, vum, vzero As String
        Dim intContCol As Integer = 0
        ' The second character of each number is treated as its column, and the first character
        ' (read further down) as its line.
        vcinco = (cinco.Substring(1, 1))
        vquatro = (quatro.Substring(1, 1))
        vtres = (tres.Substring(1, 1))
        vdois = (dois.Substring(1, 1))
        vum = (um.Substring(1, 1))
        vzero = (zero.Substring(1, 1))
        If vcinco = vquatro Then intContCol += 1
        If vcinco = vtres Then intContCol += 1
        If vcinco = vdois Then intContCol += 1
        If vcinco = vum Then intContCol += 1
        If vcinco = vzero Then intContCol += 1
        ' This branch is empty on purpose in effect: reaching it skips every later test and the
        ' add, so it rejects the card just like the Exit Sub branches below.
        If intContCol >= 2 Then
        Else
            intContCol = 0
            If vquatro = vtres Then intContCol += 1
            If vquatro = vdois Then intContCol += 1
            If vquatro = vum Then intContCol += 1
            If vquatro = vzero Then intContCol += 1
            If intContCol >= 2 Then
                Exit Sub
            Else
                intContCol = 0
                If vtres = vdois Then intContCol += 1
                If vtres = vum Then intContCol += 1
                If vtres = vzero Then intContCol += 1

                If intContCol >= 2 Then
                    Exit Sub
                Else
                    intContCol = 0
                    If vdois = vum Then intContCol += 1
                    If vdois = vzero Then intContCol += 1
                    If intContCol >= 2 Then
                        Exit Sub
                    Else

                        intContCol = 0
                        If vum = vzero Then intContCol += 1
                        If intContCol >= 2 Then
                            Exit Sub
                        Else
                            intContCol = 0

                            ' Column spread has passed, so the same at-most-twice test is now
                            ' applied to the first characters.
                            Dim linCinco, linQuatro, linTres, linDois, linUm, linZero As String
                            Dim intCont As Integer
                            intCont = 0
                            linCinco = (cinco.Substring(0, 1))
                            linQuatro = (quatro.Substring(0, 1))
                            linTres = (tres.Substring(0, 1))
                            linDois = (dois.Substring(0, 1))
                            linUm = (um.Substring(0, 1))
                            linZero = (zero.Substring(0, 1))
                            If linCinco = linQuatro Then intCont += 1
                            If linCinco = linTres Then intCont += 1
                            If linCinco = linDois Then intCont += 1
                            If linCinco = linUm Then intCont += 1
                            If linCinco = linZero Then intCont += 1
                            If intCont >= 2 Then
                                Exit Sub
                            Else

                                intCont = 0
                                If linQuatro = linTres Then intCont += 1
                                If linQuatro = linDois Then intCont += 1
                                If linQuatro = linUm Then intCont += 1
                                If linQuatro = linZero Then intCont += 1
                                If intCont >= 2 Then
                                    Exit Sub
                                Else
                                    intCont = 0
                                    If linTres = linDois Then intCont += 1
                                    If linTres = linUm Then intCont += 1
                                    If linTres = linZero Then intCont += 1
                                    If intCont >= 2 Then
                                        Exit Sub
                                    Else
                                        intCont = 0
                                        If linDois = linUm Then intCont += 1
                                        If linDois = linZero Then intCont += 1
                                        If intCont >= 2 Then
                                            Exit Sub
                                        Else
                                            intCont = 0
                                            If linUm = linZero Then intCont += 1
                                            If intCont >= 2 Then
                                                Exit Sub
                                            Else
                                                intCont = 0
                                                ' The stored card is built from the form fields
                                                ' strZero to strCinco, not from the parameters, so
                                                ' those fields must hold the same combination when
                                                ' this runs.
                                                Dim card As String
                                                card = strZero & strUm & strDois & strTres & strQuatro & strCinco
                                                arrCard.Add(card)
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the five-number version of the same rule: a card is rejected if any first or second
    ''' character appears three or more times among the five arguments. When it passes, the
    ''' 10-character string built from strZero to strQuatro is added to arrCard.
    ''' </summary>
    Sub CardTestQuinaDuasDuas(ByVal zero As String, ByVal um As String, ByVal dois As String, _
ByVal tres As String, ByVal quatro As String)
        Dim vquatro, vtres, vdois, vum, vzero As String
        Dim intContCol As Integer = 0
        vquatro = (quatro.Substring(1, 1))
        vtres = (tres.Substring(1, 1))
        vdois = (dois.Substring(1, 1))
        vum = (um.Substring(1, 1))
        vzero = (zero.Substring(1, 1))

        ' vquatro is compared with all four later values, so a count of 2 means that column
        ' character appears at least three times.
        If vquatro = vtres Then intContCol += 1
        If vquatro = vdois Then intContCol += 1
        If vquatro = vum Then intContCol += 1
        If vquatro = vzero Then intContCol += 1
        If intContCol >= 2 Then
        Else
            intContCol = 0
            If vtres = vdois Then intContCol += 1
            If vtres = vum Then intContCol += 1
            If vtres = vzero Then intContCol += 1
            If intContCol >= 2 Then
                Exit Sub
            Else
                intContCol = 0
                If vdois = vum Then intContCol += 1
                If vdois = vzero Then intContCol += 1

                If intContCol >= 2 Then
                    Exit Sub
                Else
                    intContCol = 0

                    Dim linQuatro, linTres, linDois, linUm, linZero As String
                    Dim intCont As Integer
                    intCont = 0
                    linQuatro = (quatro.Substring(0, 1))
                    linTres = (tres.Substring(0, 1))
                    linDois = (dois.Substring(0, 1))
                    linUm = (um.Substring(0, 1))
                    linZero = (zero.Substring(0, 1))

                    If linQuatro = linTres Then intCont += 1
                    If linQuatro = linDois Then intCont += 1
                    If linQuatro = linUm Then intCont += 1
                    If linQuatro = linZero Then intCont += 1
                    If intCont >= 2 Then
                        Exit Sub
                    Else
                        intCont = 0
                        If linTres = linDois Then intCont += 1
                        If linTres = linUm Then intCont += 1
                        If linTres = linZero Then intCont += 1
                        If intCont >= 2 Then
                            Exit Sub
                        Else
                            intCont = 0
                            If linDois = linUm Then intCont += 1
                            If linDois = linZero Then intCont += 1
                            If intCont >= 2 Then
                                Exit Sub
                            Else
                                intCont = 0
                                Dim card As String
                                card = strZero & strUm & strDois & strTres & strQuatro
                                arrCard.Add(card)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the number-picking panel and all generated and matched results, so the next
    ''' calculation starts from empty lists and zeroed totals.
    ''' </summary>
    Private Sub btnLimparNum_Click(sender As System.Object, e As System.EventArgs)

        Dim SingleCtls As TextBox
        ' Every control in pnlN is cast to TextBox, so any other control type placed in that panel
        ' would throw InvalidCastException here.
        For Each SingleCtls In Me.pnlN.Controls
            SingleCtls.BackColor = (Color.White)
            SingleCtls.ForeColor = (Color.Black)
        Next
        lblNum.Text = ""

        lblTotal.Text = ""
        lblValorTotal.Text = ""
        intTN = 0
        arrNum.Clear()
        arrCard.Clear()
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
    ''' Compares every card in arrCard against all past draws and then shows the Sena, Quina and
    ''' Quadra totals. A background thread shows a progress dialog while the comparison runs.
    ''' </summary>
    Private Sub btnComparar_Click(sender As System.Object, e As System.EventArgs) Handles btnCompara.Click
        If arrCard.Count < 1 Then
            Exit Sub
        End If
        ' LimparPanelAcertos zeroes intSena, intQuina and intQuadra. MatchSena adds to these
        ' counters, so without this reset the totals of an earlier comparison would be included.
        LimparPanelAcertos()
        LimparTxtAcerto()
        Dim intUltSorteio As String

        Dim intConfV01, intConfV02, intConfV03, intConfV04, intConfV01T As String
        Dim intConfV01Q As String

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' A result of "0" means there is no last draw number to size the arrays with, so nothing
        ' is compared.
        intUltSorteio = NumeroSequencialUltimoSorteio()
        If intUltSorteio = "0" Then
            Exit Sub
        End If

        lblRes.Text = intUltSorteio

        ' The upper bound is n - 1, so each array holds one slot per draw. For example, a last
        ' draw of 2500 gives indexes 0 to 2499.
        ReDim arrSenaInt(CInt(intUltSorteio) - 1)
        ReDim arrQuinaInt(CInt(intUltSorteio) - 1)
        ReDim arrQuadraInt(CInt(intUltSorteio) - 1)

        ReDim arrSenaStr(CInt(intUltSorteio) - 1)
        ReDim arrQuinaStr(CInt(intUltSorteio) - 1)
        ReDim arrQuadraStr(CInt(intUltSorteio) - 1)

        barThreadR = New Thread(AddressOf ThreadBarCompararJogosSorteios)
        barThreadR.Name = "ThreadBarR"
        ' fimBar is cleared before the thread starts, so a True value left from an earlier run
        ' cannot end this loop on its first card.
        fimBar = False
        barThreadR.Start()

        Dim ii As Integer
        Dim card As String
        Try
            For ii = 0 To arrCard.Count - 1
                card = arrCard.Item(ii)
                ' A card is read as six two-character fields at offsets 0, 2, 4, 6, 8 and 10. For
                ' example, "040917233158" gives 04, 09, 17, 23, 31 and 58. Cards shorter than 12
                ' characters make Substring throw.
                intConfV01 = card.Substring(0, 2)
                intConfV02 = card.Substring(2, 2)
                intConfV03 = card.Substring(4, 2)
                intConfV04 = card.Substring(6, 2)
                intConfV01T = card.Substring(8, 2)
                intMatch = 0
                intConfV01Q = card.Substring(10, 2)
                MatchSena(intConfV01, intConfV02, intConfV03, intConfV04, intConfV01T, intConfV01Q)
                intCountCardTemp = ii
                ' fimBar is checked after each card, so setting it elsewhere stops the comparison
                ' early. The labels and hit view are then not updated.
                If fimBar Then
                    barThreadR.Abort()
                    Exit Sub
                End If
            Next
        Catch ex As Exception
            ' The progress thread is ended before the exception is rethrown, so its dialog does
            ' not stay open after a failure.
            barThreadR.Abort()
            Throw
        End Try

        ' The counters reached here are the totals that MatchSena accumulated over every card in
        ' this run.
        lblQuadra.Text = intQuadra
        lblQuina.Text = intQuina
        lblSena.Text = intSena
        Cursor.Current = Cursors.Default


        txtAcerto.Visible = False
        btnListarAcerto.Visible = False
        dvwAcerto.Visible = True
        MostrarAcertosParaSena()

        barThreadR.Abort()
        btnCompara.Enabled = False

    End Sub

    ''' <summary>
    ''' Opens the list print preview. The Using block disposes the print form on every exit,
    ''' including the two cancel paths.
    ''' </summary>
    Private Sub btnPreviewList_Click(sender As Object, e As EventArgs)
        Using fpPrint As New frmPrint

            ' The dialog is seeded from the document's printer settings, and the user's choice is
            ' copied back afterwards. Cancelling leaves the document unchanged.
            fpPrint.PrintDialog1.PrinterSettings = fpPrint.PrintDocumentList.PrinterSettings
            Dim resultPrintDialog As DialogResult
            resultPrintDialog = fpPrint.PrintDialog1.ShowDialog()
            If resultPrintDialog = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            fpPrint.PrintDocumentList.PrinterSettings = fpPrint.PrintDialog1.PrinterSettings

            ' Allows the user to choose the page orientation, 
            ' and margins. 
            fpPrint.PageSetupDialog1.PageSettings = fpPrint.PrintDocumentList.DefaultPageSettings
            resultPrintDialog = fpPrint.PageSetupDialog1.ShowDialog()
            If resultPrintDialog = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            fpPrint.PrintDocumentList.DefaultPageSettings = fpPrint.PageSetupDialog1.PageSettings

            ' The header text and intCountCard must be set before the preview is shown, because
            ' the preview starts printing pages from that state.
            ConfigurarCabecalho()
            fpPrint.PrintPreviewDialogMega.Document = fpPrint.PrintDocumentList
            fpPrint.PrintPreviewDialogMega.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Checks one card typed into the six boxes of pnlSS against the past draws, using the same
    ''' split-into-six-fields layout as the bulk comparison.
    ''' </summary>
    Private Sub btnCompararUmJogo_Click(sender As System.Object, e As System.EventArgs) Handles btnCompararUmJogo.Click
        Dim intConfV01, intConfV02, intConfV03, intConfV04, intConfV01T As String
        Dim intConfV01Q, cardTeste As String
        Dim intConfV01tst As Integer
        Dim i, j As Integer
        If arrCard.Count <= 0 Then
            Exit Sub
        End If

        Dim TextBoxAtivo As New TextBox
        Dim arrSS = New ArrayList
        ' Each control in pnlSS is cast to TextBox. The order of the numbers in the card follows
        ' the order of the panel's Controls collection.
        For Each TextBoxAtivo In pnlSS.Controls
            If Trim(TextBoxAtivo.Text) = "" Then
                MsgBox("Preencha as seis dezenas.", MsgBoxStyle.Information, "Dezenas insuficientes...")
                Exit Sub
            End If
            ' Non-numeric text reads as 0, so the range check below rejects it.
            If Not Integer.TryParse(TextBoxAtivo.Text, intConfV01tst) Then intConfV01tst = 0
            If intConfV01tst < 1 Or intConfV01tst > 60 Then
                MsgBox("Valores digitados devem ser menores que 60.", _
                        MsgBoxStyle.Information, "Valores indevidos...")
                TextBoxAtivo.SelectAll()
                TextBoxAtivo.Focus()
                Exit Sub
            End If
            ' Numbers are padded to two digits, so 7 becomes "07". This keeps the card exactly 12
            ' characters, and it also makes the duplicate check below catch both "7" and "07".
            TextBoxAtivo.Text = (Format(intConfV01tst, "0#"))
            arrSS.Add(Trim(TextBoxAtivo.Text))
        Next
        ' Every ordered pair is compared, which is enough for six entries. Any repeat stops the
        ' check before matching begins.
        For i = 0 To arrSS.Count - 1
            For j = 0 To arrSS.Count - 1
                If i <> j Then
                    If CStr(arrSS.Item(i)) = CStr(arrSS.Item(j)) Then
                        MsgBox("Dezenas estão com valores repetidos.", MsgBoxStyle.Information, "Dezenas repetidas...")
                        Exit Sub
                    End If
                End If
            Next
        Next

        LimparPanelAcertos()

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim k As Integer
        ' The six padded numbers are joined and then split again at two-character offsets, the
        ' same card format that arrCard uses.
        cardTeste = ""
        For j = 0 To arrSS.Count - 1
            cardTeste = cardTeste + CStr(arrSS.Item(j))
        Next
        arrSS.Clear()
        arrSS.Add(cardTeste)
        Dim card As String
        card = arrSS.Item(0)

        intConfV01 = card.Substring(0, 2)
        intConfV02 = card.Substring(2, 2)
        intConfV03 = card.Substring(4, 2)
        intConfV04 = card.Substring(6, 2)
        intConfV01T = card.Substring(8, 2)
        intConfV01Q = card.Substring(10, 2)
        ' The counters are zeroed here, in addition to LimparPanelAcertos, so the labels show only
        ' this card's hits.
        intQuadra = 0
        intQuina = 0
        intSena = 0
        MatchSenaSorteioVolante(intConfV01, intConfV02, intConfV03, intConfV04, intConfV01T, intConfV01Q)
        lblQuadra.Text = intQuadra
        lblQuina.Text = intQuina
        lblSena.Text = intSena
        txtAcerto.Visible = False
        btnListarAcerto.Visible = False
        Dim strAcerto As String
        If arrSena.Count > 0 Then
            For k = 0 To arrSena.Count - 1
                strAcerto = arrSena.Item(k)
            Next
        Else
            Dim acertoSena = "Sem acerto para Sena."
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Builds the print header from the radio buttons. The game size gives the prefix and the
    ''' selected rule gives the text after it. For example, rdQuina with rdDuasUma gives "Quina -
    ''' DUAS dezenas por linha e UMA dezena por coluna.". intCountCard is reset so the list printout
    ''' starts at the first card.
    ''' </summary>
    Private Sub ConfigurarCabecalho()
        intCountCard = 0
        strTituloJogo = "MEGA - SENA ***"
        If rdSena.Checked Then
            strCriterio = "Sena - "
        ElseIf rdQuina.Checked Then
            strCriterio = "Quina - "
        End If
        ' The rule text is appended with +=, so it relies on the prefix that was assigned just
        ' above.
        If rdTodas.Checked Then
            strCriterio += "todas as combinações possíveis."
        ElseIf rdUmaUma.Checked Then
            strCriterio += "UMA dezena por linha e UMA dezena por coluna."
        ElseIf rdDuasUma.Checked Then
            strCriterio += "DUAS dezenas por linha e UMA dezena por coluna."
        ElseIf rdUmaDuas.Checked Then
            strCriterio += "UMA dezena por linha e DUAS dezenas por coluna."
        ElseIf rdDuasDuas.Checked Then
            strCriterio += "DUAS dezenas por linha e DUAS dezenas por coluna."
        End If
    End Sub
    ''' <summary>
    ''' Previews the cards 12 per page. The print dialog is repeated until the chosen page range
    ''' fits the number of pages, or the user cancels.
    ''' </summary>
    Private Sub btnPreviewVolante_Click(sender As Object, e As EventArgs)

        If arrCard.Count <= 0 Then
            MsgBox("Não há volantes para imprimir!", MsgBoxStyle.Exclamation, "Imprimir volantes...")
            Exit Sub
        End If

        Dim fpPrint As New frmPrint

        Dim result As DialogResult
        Dim flagParar As Boolean
        Dim pageN, varLoop As Integer
        varLoop = 5
        flagParar = False
        ' varLoop is the loop flag. It stays 5 while the range is invalid and is set to 10 once it
        ' is accepted.
        While varLoop = 5
            fpPrint.PrintDialog1.PrinterSettings = fpPrint.PrintDocumentVolanteMega.PrinterSettings
            result = fpPrint.PrintDialog1.ShowDialog()
            If result = Windows.Forms.DialogResult.Cancel Then
                flagParar = True
                Exit While
            End If

            fpPrint.PrintDocumentVolanteMega.PrinterSettings = fpPrint.PrintDialog1.PrinterSettings

            ' This is a ceiling division by 12 cards per page. For example, 25 cards gives 25 \ 12
            ' = 2 and a remainder of 1, so there are 3 pages.
            If arrCard.Count Mod 12 = 0 Then
                pageN = arrCard.Count \ 12
            Else
                pageN = arrCard.Count \ 12 + 1
            End If

            ' The user is prompted again if either end of the range is past the last page. The
            ' printer settings of the rejected attempt are reused as the seed for the next dialog.
            If (fpPrint.PrintDocumentVolanteMega.PrinterSettings.FromPage > pageN) Or (fpPrint.PrintDocumentVolanteMega.PrinterSettings.ToPage > pageN) Then
                MsgBox("Corrija Intervalo de impressão. No máximo " & pageN & " páginas.", _
                       MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Página não existe...")
            Else
                varLoop = 10
            End If
        End While


        If flagParar Then
            Exit Sub
        End If

        ' Allows the user to choose the page orientation, 
        ' and margins. 
        fpPrint.PageSetupDialog1.PageSettings = fpPrint.PrintDocumentVolanteMega.DefaultPageSettings
        result = fpPrint.PageSetupDialog1.ShowDialog()
        If result = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        fpPrint.PrintDocumentVolanteMega.DefaultPageSettings = fpPrint.PageSetupDialog1.PageSettings
        ' The starting card index follows the starting page. For example, FromPage 3 starts at
        ' card (3 - 1) * 12 = 24. A FromPage of 0 or 1 starts at card 0.
        If (fpPrint.PrintDocumentVolanteMega.PrinterSettings.FromPage <= 1) Then
            pageNumberInicial = 1
            intCountCardInicial = 0
        Else
            pageNumberInicial = fpPrint.PrintDocumentVolanteMega.PrinterSettings.FromPage
            intCountCardInicial = (pageNumberInicial - 1) * 12
        End If

        ' The working counters are copied from the initial values, so the print handler starts at
        ' the chosen page and card.
        pageNumber = pageNumberInicial
        intCountCard = intCountCardInicial

        fpPrint.PrintPreviewDialogMega.Document = fpPrint.PrintDocumentVolanteMega
        fpPrint.PrintPreviewDialogMega.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints every card straight to the document's current printer without any dialog, starting
    ''' from page 1 and card 0. Any printing error is shown in a message box instead of being
    ''' rethrown.
    ''' </summary>
    Private Sub OLDDDbtnPrintVolante_Click(sender As Object, e As EventArgs)
        If arrCard.Count <= 0 Then
            MsgBox("Escolha as dezenas e clique em -Calcular Jogos- para criar os jogos. ", MsgBoxStyle.Information, "Não há volantes a imprimir...")
            lstJogosCalculados.Items.Clear()
            Exit Sub
        End If

        pageNumberInicial = 1
        intCountCardInicial = 0

        pageNumber = pageNumberInicial
        intCountCard = intCountCardInicial

        Try
            Dim fpPrint As New frmPrint
            fpPrint.PrintDocumentVolanteMega.Print()
        Catch ex As Exception
            MsgBox("Falha ao imprimir volantes." + vbNewLine + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sorts the hit list that matches the selected radio button and hides txtAcerto, but only when
    ''' that list has entries.
    ''' </summary>
    Private Sub btnListarAcerto_Click(sender As System.Object, e As System.EventArgs) Handles btnListarAcerto.Click
        If rdASena.Checked Then
            If arrSena.Count > 0 Then
                Dim i As Integer
                Dim acerto As String
                ' ArrayList.Sort sorts the shared list in place with the default comparer, so any
                ' later reader also sees it in sorted order.
                arrSena.Sort()
                For i = 0 To arrSena.Count - 1
                    acerto = arrSena.Item(i)
                Next

                txtAcerto.Visible = False
            End If
        ElseIf rdAquina.Checked Then
            If arrQuina.Count > 0 Then
                Dim i As Integer
                Dim acerto As String
                arrQuina.Sort()
                For i = 0 To arrQuina.Count - 1
                    acerto = arrQuina.Item(i)
                Next

                txtAcerto.Visible = False
            End If
        ElseIf rdAquadra.Checked Then
            If arrQuadra.Count > 0 Then
                Dim i As Integer
                Dim acerto As String
                arrQuadra.Sort()
                For i = 0 To arrQuadra.Count - 1
                    acerto = arrQuadra.Item(i)
                Next

                txtAcerto.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each hit-type radio button redraws its view only after some games have been calculated.
    ''' CheckedChanged fires for the button that loses its check as well as the one that gains it,
    ''' so a switch can run two of these handlers.
    ''' </summary>
    Private Sub rdAquadra_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdAquadra.CheckedChanged
        LimparTxtAcerto()

        If lstJogosCalculados.Items.Count <= 0 Then Exit Sub
        MostrarAcertosParaQuadra()
    End Sub

    Private Sub rdAquina_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdAquina.CheckedChanged
        LimparTxtAcerto()

        If lstJogosCalculados.Items.Count <= 0 Then Exit Sub

        MostrarAcertosParaQuina()
    End Sub
    ''' <summary>
    ''' LimparPanelAcertos and the other clearing helpers set rdASena.Checked = True, which runs
    ''' this handler whenever that changes the state.
    ''' </summary>
    Private Sub rdASena_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdASena.CheckedChanged
        LimparTxtAcerto()

        If lstJogosCalculados.Items.Count <= 0 Then Exit Sub

        MostrarAcertosParaSena()
    End Sub

#Region "SUB MAIS UTILIZADAS"
    ''' <summary>
    ''' Runs on a worker thread. ShowDialog blocks this thread with its own message loop until the
    ''' progress form closes.
    ''' </summary>
    Private Sub ThreadBarCalcularJogos()

        Dim barForm As New frmBar
        ' When the default frmBar instance reports that it needs Invoke, a new instance is shown
        ' on this thread instead of the default one.
        If My.Forms.frmBar.InvokeRequired = True Then
            barForm.ShowDialog()
        Else
            My.Forms.frmBar.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Runs as the body of barThreadR. The modal dialog keeps the thread alive until the form
    ''' closes or btnComparar_Click aborts the thread.
    ''' </summary>
    Private Sub ThreadBarCompararJogosSorteios()

        Dim FRMBAR As New frmBarR
        ' The range 0 to arrCard.Count - 1 fits a card index such as intCountCardTemp.
        ' btnComparar_Click only starts this thread when arrCard has at least one card, so Maximum
        ' is never negative.
        FRMBAR.pBarR.Maximum = arrCard.Count - 1
        FRMBAR.pBarR.Minimum = 0
        FRMBAR.pBarR.Step = 1
        FRMBAR.ShowDialog()

    End Sub

    ''' <summary>
    ''' Clears totals, chosen numbers, the calculated list and hit results, but keeps arrCard, and
    ''' it leaves btnListarAcerto enabled.
    ''' </summary>
    Private Sub LimparFrameMega()
        lblTotal.Text = ""
        lblValorTotal.Text = ""
        totalJogos = 0
        arrNum.Clear()
        lstJogosCalculados.Items.Clear()

        arrSena.Clear()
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
    ''' Clears only the comparison results: the hit lists, the counters and their labels. The
    ''' generated cards and the game list are left untouched.
    ''' </summary>
    Private Sub LimparPanelAcertos()
        arrSena.Clear()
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

        rdASena.Checked = True
    End Sub
    ''' <summary>
    ''' Also clears arrCard, so cards generated under the previous criterion cannot be compared or
    ''' printed. btnListarAcerto stays disabled until there are new results.
    ''' </summary>
    Private Sub LimparAoMudarCriterio()
        lblTotal.Text = ""
        lblValorTotal.Text = ""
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

#End Region

End Class

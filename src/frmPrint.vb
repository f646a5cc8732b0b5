''' <summary>
''' Prints lottery material from a shared list of generated cards: mark-sheet slips for Dupla Sena,
''' Mega-Sena and Quina, and a text list of the cards. Each slip handler draws one sheet of four
''' slips at fixed quadrant offsets and marks one card per grid. It moves the shared intCountCard
''' forward as it goes, so each PrintPage call continues where the last sheet stopped. Card strings
''' are read as runs of two-digit numbers, which fLinha and fColuna (or GetCoordenadasDezena with
''' arrPosicaoX/arrPosicaoY) turn into grid rows and columns. When the cards run out or the
''' printer's ToPage is passed, the handler clears HasMorePages and resets intCountCard and
''' pageNumber to their starting values.
''' </summary>
Public Class frmPrint
    ''' <summary>
    ''' Ten column X offsets measured from a slip's left edge (42, 67, … 267, stepping by 25). They
    ''' are written while the Quina layout's top squares are drawn, and GetCoordenadasDezena reads
    ''' entry k for column k.
    ''' </summary>
    Dim arrPosicaoX(9) As Single
    ''' <summary>
    ''' Eight row Y offsets for the first Quina grid, 18 + 12.8·k for k = 0..7 (18, 30.8, … 107.6),
    ''' measured from the slip's top margin. Like arrPosicaoX, it must be filled by a layout pass
    ''' before GetCoordenadasDezena is called.
    ''' </summary>
    Dim arrPosicaoY(7) As Single

    Private Sub aprendendoMeasureString()
    End Sub

    ''' <summary>
    ''' Draws one sheet of four Dupla Sena slips. Each slip has a row of top squares, a left column
    ''' of timing bars and three 5×10 grids of faint numbers 01–50, and one card is marked in each
    ''' grid. Cards come from arrCard starting at intCountCard, so a full sheet takes twelve.
    ''' pageNumber is raised once per completed sheet and compared with the printer's ToPage.
    ''' </summary>
    Private Sub PrintDocumentVolanteDupla_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentVolanteDupla.PrintPage
        Dim myBrush As New SolidBrush(Color.Black)
        Dim myPen As New Pen(Color.Black)
        e.Graphics.DrawString("Pág. " & pageNumber, fArial10, myBrush, 650, 0)
        Dim intPaginas As Integer = 0
        Dim p1X As Integer
        Dim p1Y As Integer
        Dim py2 As Integer
        Dim py3 As Integer
        Dim py1 As Integer
        Dim cont As Integer
        Dim quadrante As Integer
        Dim linha As Integer
        Dim rec As Rectangle
        Dim rec2 As Rectangle
        Dim wLinha As Integer
        Dim rec3P As Rectangle
        Dim colCard As Integer
        Dim col As Integer
        Dim contDezenas As Integer
        Dim cardCella As String
        Dim posX As Integer
        Dim pyColuna As Integer
        Dim py3Sena2 As Integer
        ' Each pass places one slip, with p1X/p1Y picking its quadrant: (0,0), (330,0), (0,520) or
        ' (330,520). Slips therefore sit 330 units apart across and 520 down.
        For intPaginas = 0 To 3
            'Desenha as 4 paginas do Volante
            Select Case intPaginas
                Case 0
                    p1X = 0
                    p1Y = 0
                Case 1
                    p1X = 330
                    p1Y = 0
                Case 2
                    p1X = 0
                    p1Y = 520
                Case 3
                    p1X = 330
                    p1Y = 520
            End Select
            ' Each slip starts with a 100-unit rule and the game name at its top-left corner, 3
            ' units below the rule.
            intPosicaoX = p1X
            intPosicaoY = p1Y
            e.Graphics.DrawLine(myPen, intPosicaoX, intPosicaoY, intPosicaoX + 100, intPosicaoY)
            e.Graphics.DrawString("Dupla sena", fArial10, myBrush, intPosicaoX, intPosicaoY + 3)

            ' Everything below the header is laid out from p1Y shifted down 75 units, leaving room
            ' for the title.
            p1Y = p1Y + 75
            'QUADRADO SUPERIOR DIREITO
            intPosicaoX = 0 + 18 + p1X
            intPosicaoY = 0 + p1Y
            ' Draws three filled squares at X offsets 18, 95 and 170. Each branch sets the X of
            ' the next square after the current one is drawn, so the Case 2 branch has nothing to
            ' set.
            For cont = 0 To 2
                rec = New Rectangle(intPosicaoX, intPosicaoY, 16, 6)
                e.Graphics.FillRectangle(myBrush, rec)
                Select Case cont
                    Case 0
                        intPosicaoX = 95 + p1X
                    Case 1
                        intPosicaoX = 170 + p1X
                    Case 2
                End Select
            Next
            'QUADRADOS GRANDES
            intPosicaoX = 0 + p1X
            intPosicaoY = 0 + p1Y
            ' Draws 22 bars down the left edge, each Select branch moving Y for the next bar. The
            ' gaps record where each grid starts: py1 = p1Y+20, py2 = py1 + five 13-unit steps +
            ' 27 = py1+92, and py3 = py2+92. On the first slip, with p1Y = 75, the grids begin at
            ' Y 95, 187 and 279.
            For cont = 0 To 21
                rec2 = New Rectangle(intPosicaoX, intPosicaoY, 12, 6)
                e.Graphics.FillRectangle(myBrush, rec2)
                Select Case cont
                    Case 0
                        intPosicaoY = 20 + p1Y
                        py1 = intPosicaoY

                    ' These cases are the plain 13-unit steps between bars inside one grid. Cases
                    ' 6 and 12 add the wider 27-unit gap that separates the grids.
                    Case 1, 2, 3, 4, 5, 7, 8, 9, 10, 11, 13, 14, 15, 16, 17 ' linhas
                        intPosicaoY = intPosicaoY + 13
                    Case 6
                        'FAZ UMA COPIA DA COORDENADA Y ONDE A COLUNA ESTA INICIANDO
                        intPosicaoY = intPosicaoY + 27
                        py2 = intPosicaoY
                    Case 12
                        intPosicaoY = intPosicaoY + 27
                        py3 = intPosicaoY
                    Case 18
                        intPosicaoY = intPosicaoY + 31
                    Case 19
                        'PARENTEIS
                        wLinha = intPosicaoX
                        intPosicaoX = 45 + p1X
                        rec3P = New Rectangle(intPosicaoX, intPosicaoY, 16, 6)
                        e.Graphics.FillRectangle(myBrush, rec3P)
                        intPosicaoX = wLinha
                        intPosicaoY = intPosicaoY + 31
                    Case 20
                        intPosicaoY = intPosicaoY + 37
                End Select
            Next
            'NUMEROS e SUAS CAIXINHAS
            For quadrante = 0 To 2
                Select Case quadrante
                    Case 0
                        intPosicaoX = 45 + p1X
                        pyColuna = py1
                    Case 1
                        intPosicaoX = 45 + p1X
                        pyColuna = py2
                    Case 2
                        intPosicaoX = 45 + p1X
                        pyColuna = py3
                End Select

                ' Prints the numbers 01–50 as five rows of ten, 25 units apart across and 13 down.
                ' Each label joins the row and column digits and adds one: row 2, column 3 gives
                ' "23" → 24 → "24", and row 4, column 9 gives "49" → 50 → "50".
                For contDezenas = 0 To 4
                    py3Sena2 = pyColuna + (contDezenas * 13)
                    posX = intPosicaoX
                    For col = 0 To 9
                        Dim dezena As String = contDezenas & col
                        Dim intDezena As Integer = CInt(dezena) + 1
                        dezena = Format(intDezena, "0#")
                        ' Near alignment keeps each number at the left of its 16×6 cell, which is
                        ' the same box a mark fills.
                        Dim myStringFormat = New StringFormat
                        myStringFormat.Alignment = StringAlignment.Near
                        Dim r1 As New RectangleF(posX + (col * 25), py3Sena2, 16, 6)
                        ' A translucent black (alpha 95) keeps the printed numbers faint so the
                        ' filled marks stand out.
                        myBrush.Color = Color.FromArgb(95, 0, 0, 0)
                        e.Graphics.DrawString(dezena, fArial5, myBrush, r1, myStringFormat)
                    Next
                Next

                ' This must follow the number loop; without it, the card marks would be filled
                ' with the faint colour left over from number printing.
                myBrush.Color = Color.Black
                ' The card string is read as six two-digit numbers at offsets 0, 2, … 10, so it
                ' needs at least twelve characters. arrCard must also hold a card at intCountCard
                ' whenever a grid is reached.
                cardCella = CStr(arrCard(intCountCard))
                For colCard = 0 To 10 Step 2
                    Dim strDezena As String = cardCella.Substring(colCard, 2).ToString
                    linha = fLinha(strDezena) 'LINHA
                    cont = fColuna(strDezena) 'COLUNA
                    ' Each number is mapped to a cell using the spacing of the printed labels, so
                    ' the mark covers that label. For example, "37" → row 3, column 6 is filled at
                    ' Y = pyColuna + 3·13 and X = grid left + 6·25.
                    intPosicaoY = pyColuna + (linha * 13)
                    Dim rest3 As New Rectangle(intPosicaoX + (cont * 25), intPosicaoY, 16, 6)
                    e.Graphics.FillRectangle(myBrush, rest3)
                Next
                ' The shared counter advances by one card per grid. Once it passes the last index,
                ' the job ends at once (mid-sheet if need be) and both counters return to their
                ' starting values for the next print. Otherwise HasMorePages is True, so another
                ' page follows.
                intCountCard = intCountCard + 1
                If intCountCard > arrCard.Count - 1 Then
                    e.HasMorePages = False
                    myBrush.Dispose()
                    myPen.Dispose()
                    intCountCard = intCountCardInicial
                    pageNumber = pageNumberInicial
                    Exit Sub
                Else
                    e.HasMorePages = True
                End If
            Next
        Next 'INTPaginas
        ' The sheet count is raised only after all twelve grids have been filled.
        pageNumber = pageNumber + 1

        'Caso alcance o limite de página ele cancela e sai
        If PrintDocumentVolanteDupla.PrinterSettings.ToPage >= 1 And pageNumber > PrintDocumentVolanteDupla.PrinterSettings.ToPage Then
            e.HasMorePages = False
            myBrush.Dispose()
            myPen.Dispose()
            intCountCard = intCountCardInicial
            pageNumber = pageNumberInicial
        End If
    End Sub

    ''' <summary>
    ''' Prints the cards as text. A header shows the game title, date and page, the chosen numbers,
    ''' the totals and the filter; the cards follow four to a row until the page height is reached.
    ''' intCountCard carries the position between pages and the Static nPag counts pages; both are
    ''' reset once every card has been printed.
    ''' </summary>
    Private Sub PrintDocumentList_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentList.PrintPage
        ' Under Mono, text on a printer page ignores the page unit (hundredths of an inch) and lands in
        ' points: all is drawn in points scaled by 0.72, set anew on each page (Mono reuses the Graphics).
        If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.PageUnit = GraphicsUnit.Point : e.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
        Dim s As String
        Dim dezenas As String
        Dim charactersOnPage As Integer
        Dim linesPerPage As Integer
        Dim layoutRectangle As RectangleF
        Dim texto As String
        Dim labelSize As SizeF

        ' The printable width and height are the paper size minus the margins, in the page
        ' settings' hundredths of an inch. They bound the header measurement and the card rows.
        Dim ps As Printing.PageSettings = PrintDocumentList.DefaultPageSettings
        pageWidth = ps.PaperSize.Width - ps.Margins.Left - ps.Margins.Right
        pageHeight = ps.PaperSize.Height - ps.Margins.Bottom - ps.Margins.Top
        pageTop = ps.Margins.Top
        ps = Nothing

        ' Four card columns start at the left margin, 200 units apart. The Select further down
        ' relies on p always holding one of these four values.
        xColUm = PrintDocumentList.DefaultPageSettings.Margins.Left
        xColDois = xColUm + 200
        xColTres = xColDois + 200
        xColQuatro = xColTres + 200

        ' Static keeps the page count between PrintPage calls of the same job. It is set back to 1
        ' only after the last card.
        Static nPag As Integer = 1

        intPosicaoY = 0
        s = ""
        dezenas = ""
        Dim i As Integer = 5
        Dim leftMargin As Integer = 200 'Distancia Data/hora da margem da esquerda
        ' Searches for the widest padding that keeps title, date/time and page on one line.
        ' Starting at 200 spaces, MeasureString reports how many lines the text needs within
        ' pageWidth, and each try that needs more lines removes five spaces. Once one line is
        ' reported, i becomes 6 and the loop ends with s holding the text that fits.
        Do While i = 5
            ' The title line carries strTituloJogo, the current Date.Now and the running page
            ' count nPag.
            s = strTituloJogo & Space(leftMargin) & Date.Now & Space(2) & "Pág." & nPag & vbNewLine
            labelSize = New SizeF(e.Graphics.MeasureString(s, titleFont, New SizeF(pageWidth, 100), New StringFormat(), charactersOnPage, linesPerPage))
            If linesPerPage = 1 Then 'Checa se a página comporta em 1 linha com a Data/Hora
                s = strTituloJogo & Space(leftMargin) & Date.Now & Space(2) & "Pág." & nPag & vbNewLine
                i = i + 1
            Else
                leftMargin = leftMargin - 5
            End If
        Loop
        s = s & "Jogos gerados para as dezenas: "
        Dim j As Integer
        ' Joins the chosen numbers from arrNum with hyphens. The check on dezenas stops a hyphen
        ' from leading the list, so the entries 5, 12 and 33 give "5-12-33".
        For j = 0 To arrNum.Count - 1
            If dezenas <> "" Then
                dezenas = dezenas & "-"
            End If

            texto = CStr(arrNum(j))
            dezenas = dezenas & texto
        Next
        s = s & dezenas
        ' The second header line gives the card count from arrCard and the count of chosen numbers
        ' from arrNum; the third line gives strCriterio.
        dezenas = "Total de jogos: " & (arrCard.Count)
        dezenas = dezenas & Space(5) & "Total de dezenas: " & (arrNum.Count)
        s = s & vbNewLine & dezenas
        s = s & vbNewLine & "Filtro: " & strCriterio
        ' The full header is measured again to learn how many lines it wraps to. Only linesPerPage
        ' is used, to size the header box.
        e.Graphics.MeasureString(s, titleFont, New SizeF(pageWidth, 100), New StringFormat(), charactersOnPage, linesPerPage)
        'Calcula o quadrado que vai receber o texto do cabeçalho.
        Dim intPrintAltura As Integer = CInt(linesPerPage * titleFont.GetHeight) + 20
        intPosicaoY = intPrintAltura + pageTop + 10
        ' The header box spans the full printable width from the left margin, so the header wraps
        ' within it.
        layoutRectangle = New RectangleF(xColUm, pageTop, pageWidth, intPrintAltura)
        ' Draw the text, providing margin values.
        e.Graphics.DrawString(s, titleFont, Brushes.Black, layoutRectangle)
        Dim p As Integer 'IMPRESSÃO DOS CARTOES
        Dim CardCella As String 'Carrega as dezenas do cartão
        Dim CardAbreviado As String
        Dim layoutCartao As RectangleF
        p = xColUm
        ' Cards are laid out left to right across the four columns, each showing its first five
        ' two-digit numbers. So "0102030405" prints as "01-02-03-04-05", and a card shorter than
        ' ten characters cannot be shown.
        Do While intCountCard < arrCard.Count
            CardCella = CStr(arrCard(intCountCard))
            CardAbreviado = CardCella.Substring(0, 2).ToString & "-"
            CardAbreviado = CardAbreviado & CardCella.Substring(2, 2).ToString & "-"
            CardAbreviado = CardAbreviado & CardCella.Substring(4, 2).ToString & "-"
            CardAbreviado = CardAbreviado & CardCella.Substring(6, 2).ToString & "-"
            CardAbreviado = CardAbreviado & CardCella.Substring(8, 2).ToString

            ' Each card gets a box 20 high and wCol wide at the current column.
            layoutCartao = New RectangleF(p, intPosicaoY, wCol, 20)
            e.Graphics.DrawString(CardAbreviado, tableFont, Brushes.Black, layoutCartao)
            ' After the fourth column the row is complete: X returns to the first column and Y
            ' moves down one line of tableFont. The page end is tested only at that point, so a
            ' row is never split between pages.
            Select Case p
                Case xColUm
                    p = xColDois
                Case xColDois
                    p = xColTres
                Case xColTres
                    p = xColQuatro
                Case xColQuatro
                    p = xColUm
                    intPosicaoY = intPosicaoY + CInt(tableFont.GetHeight)
                    ' The page ends when the next row would start beyond pageHeight. The counter
                    ' is advanced here because Exit Sub skips the increment at the foot of the
                    ' loop, so the next page starts with the card after the one just drawn.
                    If (intPosicaoY > (pageHeight)) Then 'Fim de pagina da impressao do cartão
                        intCountCard = intCountCard + 1
                        nPag = nPag + 1
                        e.HasMorePages = True
                        Exit Sub
                    End If
            End Select
            intCountCard = intCountCard + 1
        Loop
        ' Every card has been printed. The next print starts again from the first card and page.
        e.HasMorePages = False
        intCountCard = intCountCardInicial
        nPag = 1
    End Sub

    ''' <summary>
    ''' Draws a blank layout sheet of four slips. Each has a 70×70 frame, three top squares, the
    ''' left timing bars and three 5×10 grids of empty boxes, in the Dupla Sena pattern but with
    ''' tighter spacing: slips are 300 apart across and 450 down, boxes 24 across and 12 down. It
    ''' reads no cards and never sets HasMorePages, so it yields a single page.
    ''' </summary>
    Private Sub PrintDocumentVolanteModelo(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim QtdPAg As Integer = 3
        Dim myBrush As New SolidBrush(Color.Black)
        Dim myPen As New Pen(Color.Black)
        Dim intPaginas As Integer
        Dim p1X As Integer
        Dim p1Y As Integer
        Dim py1 As Integer
        Dim py2 As Integer
        Dim py3 As Integer
        Dim pyColuna As Integer
        Dim rec As Rectangle
        Dim rec2 As Rectangle
        Dim cont As Integer
        Dim quadrante As Integer
        Dim contDezenas As Integer
        ' QtdPAg = 3 gives four passes, one per slip at (0,0), (300,0), (0,450) and (300,450).
        For intPaginas = 0 To QtdPAg
            'Desenha as 4 paginas do Volante
            Select Case intPaginas
                Case 0
                    p1X = 0
                    p1Y = 0
                Case 1
                    p1X = 300
                    p1Y = 0
                Case 2
                    p1X = 0
                    p1Y = 450
                Case 3
                    p1X = 300
                    p1Y = 450
            End Select
            intPosicaoX = p1X
            intPosicaoY = p1Y
            'DESENHA O QUADRO EXTERNO
            Dim recExterno As New Rectangle(intPosicaoX, intPosicaoY, 70, 70)
            e.Graphics.DrawRectangle(myPen, recExterno)
            ' The grid layout starts 75 below the slip's corner, just under the 70-unit frame.
            p1Y = p1Y + 75
            'QUADRADO SUPERIOR DIREITO
            intPosicaoX = 0 + 18 + p1X
            intPosicaoY = 0 + 1 + p1Y
            ' Top squares are placed at X offsets 18, 90 and 162, one unit below the grid top,
            ' each 16×5.
            For cont = 0 To 2
                rec = New Rectangle(intPosicaoX, intPosicaoY, 16, 5)
                e.Graphics.FillRectangle(myBrush, rec)
                Select Case cont
                    Case 0
                        intPosicaoX = 90 + p1X
                    Case 1
                        intPosicaoX = 162 + p1X
                    Case 2
                End Select
            Next
            'QUADRADOS GRANDES
            intPosicaoX = 0 + p1X
            intPosicaoY = 0 + p1Y
            ' Uses the same 22-bar timing column as the Dupla Sena slip, but with 12-unit steps.
            ' This gives py1 = p1Y+18, py2 = py1 + 5·12 + 21 = py1+81, and py3 = py2+81.
            For cont = 0 To 21
                rec2 = New Rectangle(intPosicaoX, intPosicaoY, 12, 6)
                e.Graphics.FillRectangle(myBrush, rec2)
                Select Case cont
                    Case 0
                        intPosicaoY = 18 + p1Y
                        py1 = intPosicaoY

                    Case 1, 2, 3, 4, 5, 7, 8, 9, 10, 11, 13, 14, 15, 16, 17 ' linhas
                        intPosicaoY = intPosicaoY + 12
                    Case 6
                        'FAZ UMA COPIA DA COORDENADA Y ONDE A COLUNA ESTA INICIANDO
                        intPosicaoY = intPosicaoY + 21
                        py2 = intPosicaoY
                    Case 12
                        intPosicaoY = intPosicaoY + 21
                        py3 = intPosicaoY
                    Case 18
                        intPosicaoY = intPosicaoY + 24
                    Case 19
                        'PARENTEIS
                        Dim wLinha As Integer = intPosicaoX
                        intPosicaoX = 42 + p1X
                        Dim rec3P As New Rectangle(intPosicaoX, intPosicaoY, 16, 6)
                        e.Graphics.FillRectangle(myBrush, rec3P)
                        intPosicaoX = wLinha
                        intPosicaoY = intPosicaoY + 24
                    Case 20
                        intPosicaoY = intPosicaoY + 30
                End Select
            Next
            'NUMEROS e SUAS CAIXINHAS
            For quadrante = 0 To 2
                Select Case quadrante
                    Case 0
                        intPosicaoX = 42 + p1X
                        pyColuna = py1
                    Case 1
                        intPosicaoX = 42 + p1X
                        pyColuna = py2
                    Case 2
                        intPosicaoX = 42 + p1X
                        pyColuna = py3
                End Select

                ' Fills every box of the grid, with rows at pyColuna + 12·row and columns 24
                ' apart.
                For contDezenas = 0 To 4
                    intPosicaoY = pyColuna + (contDezenas * 12)
                    For cont = 0 To 9
                        Dim rec3S As New Rectangle(intPosicaoX + (cont * 24), intPosicaoY, 16, 6)
                        e.Graphics.FillRectangle(myBrush, rec3S)
                    Next
                Next
            Next
        Next 'INTPaginas
        myBrush.Dispose()
        myPen.Dispose()
    End Sub

    ''' <summary>
    ''' Returns a card number's grid row: the tens digit of the number minus one, written with at
    ''' least two digits. So "01" → 0 → "00" → 0, "10" → 9 → "09" → 0, "37" → 36 → 3 and "80" → 79 →
    ''' 7. A value of 0 or below formats with a leading minus sign, and CInt of that first character
    ''' fails.
    ''' </summary>
    Private Function fLinha(ByVal strDezena As String) As Integer

        Dim intDezena As Integer = CInt(strDezena)
        intDezena = intDezena - 1
        strDezena = Format(intDezena, "0#")
        Dim dezena As String
        dezena = strDezena.Substring(0, 1)
        Return CInt(dezena)
    End Function

    ''' <summary>
    ''' Returns the grid column: the units digit of the number minus one, so the numbers 1–10 fall
    ''' in columns 0–9 of a row. For example, "37" → 36 → 6, "10" → 9 → 9 and "11" → 10 → 0.
    ''' Together with fLinha, it matches the printed grid, where row r, column c shows r·10 + c + 1.
    ''' </summary>
    Private Function fColuna(ByVal strDezena As String) As Integer

        Dim intDezena As Integer = CInt(strDezena)
        intDezena = intDezena - 1
        strDezena = Format(intDezena, "0#")
        Dim dezena As String
        dezena = strDezena.Substring(1, 1)
        Return CInt(dezena)
    End Function

    'Rotina de impressão dos volantes da Mega-Sena
    Private Sub PrintDocumentVolanteMega_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentVolanteMega.PrintPage
        Dim myBrush As New SolidBrush(Color.Black)
        Dim myPen As New Pen(Color.Black)
        Dim intPaginas As Integer
        Dim p1X As Single
        Dim p1Y As Single
        Dim py2 As Single
        Dim py3 As Single
        Dim py1 As Single
        Dim cont As Integer
        Dim i2 As Integer
        Dim intpage As Integer
        Dim quadrante As Integer
        Dim contLinha As Integer
        Dim j2 As Integer
        Dim CardTexto As String
        Dim dezenaTexto As String
        Dim CardAbreviado As String
        Dim recTeste As RectangleF
        Dim rec As RectangleF
        Dim wLinha As Single
        Dim rec3P As RectangleF
        Dim cont2 As Integer
        Dim CardCella As String
        Dim pyColuna As Single
        Dim CatacaoX As Double
        Dim strDezena As String
        Dim rest3 As RectangleF
        Dim RuleTime As Boolean

        ' A pageNumber of 0 is shown as page 1.
        If pageNumber = 0 Then pageNumber = 1

        e.Graphics.DrawString("Pág. " & pageNumber, fArial10, myBrush, 650, 0)

        ' Uses the same four quadrants as the Dupla Sena sheet: 330 apart across and 520 down.
        For intPaginas = 0 To 3
            'Desenha as 4 paginas do Volante
            Select Case intPaginas
                Case 0
                    p1X = 0
                    p1Y = 0
                Case 1
                    p1X = 330
                    p1Y = 0
                Case 2
                    p1X = 0
                    p1Y = 520
                Case 3
                    p1X = 330
                    p1Y = 520
            End Select
            intPosicaoXF = p1X
            intPosicaoYF = p1Y
            'Desenha as coordenadas para cortar as grades na impressao
            Select Case intPaginas
                Case 0
                    e.Graphics.DrawLine(myPen, 310, 0, 350, 0) ' Lado a Lado
                    e.Graphics.DrawLine(myPen, 325, 0, 325, 20) 'superior
                    e.Graphics.DrawLine(myPen, 310, 520, 350, 520) ' Lado a Lado
                    e.Graphics.DrawLine(myPen, 325, 500, 325, 540) 'superior
                Case 1
                    e.Graphics.DrawLine(myPen, 640, 0, 660, 0) 'superior
                    e.Graphics.DrawLine(myPen, 660, 0, 660, 20) 'superior
                    e.Graphics.DrawLine(myPen, 640, 520, 660, 520) 'superior
                    e.Graphics.DrawLine(myPen, 660, 500, 660, 540) 'superior
                Case 2
                Case 3
            End Select
            e.Graphics.DrawLine(myPen, intPosicaoXF, intPosicaoYF, intPosicaoXF + 100, intPosicaoYF)
            e.Graphics.DrawString("MEGA-SENA", fArial10, myBrush, intPosicaoXF, intPosicaoYF + 3)
            'Escreve os cartões na coordenada correta do texto, ao lado da mega
            intpage = intCountCard
            For i2 = 0 To 2
                If intpage > arrCard.Count - 1 Then Exit For
                CardTexto = CStr(arrCard(intpage))
                CardAbreviado = ""
                ' Joins the six two-digit numbers with hyphens, with none after the last (j2 =
                ' 10). For example, "010203040506" → "01-02-03-04-05-06".
                For j2 = 0 To 10 Step 2
                    'pega 2 digitos (1 dezena)
                    dezenaTexto = CardTexto.Substring(j2, 2).ToString
                    CardAbreviado = CardAbreviado & dezenaTexto
                    If j2 < 10 Then
                        CardAbreviado = CardAbreviado & "-"
                    End If
                Next
                ' Labels sit 200 units to the right of the slip's corner, 10 units apart down.
                e.Graphics.DrawString(CardAbreviado, fArial7, myBrush, (intPosicaoXF + 200), intPosicaoYF + 3 + (i2 * 10))
                intpage = intpage + 1
                CardAbreviado = ""
            Next
            'Fim dos cartoes
            p1Y = p1Y + 75.5
            'QUADRADO SUPERIOR DIREITO
            intPosicaoXF = 0 + 17 + p1X
            intPosicaoYF = 0 + p1Y
            ' Draws four top squares at X offsets 17, 42, 67 and 92. Each branch sets the position
            ' of the next square after drawing the current one.
            For cont = 0 To 3
                recTeste = New RectangleF(intPosicaoXF, intPosicaoYF, 16, 6)
                e.Graphics.FillRectangle(myBrush, recTeste)
                Select Case cont
                    Case 0
                        intPosicaoXF = 42 + p1X
                    Case 1
                        intPosicaoXF = 67 + p1X
                    Case 2
                        intPosicaoXF = 92 + p1X
                End Select
            Next
            'QUADRADOS GRANDES
            intPosicaoXF = 0 + p1X
            intPosicaoYF = 0 + p1Y
            ' Draws 22 bars down the left edge; bars 0, 7, 14 and 21 are 6 tall and the rest are
            ' 7. The first step puts py1 at p1Y+13.3, where p1Y already includes the 75.5 shift.
            ' Six 12.8 steps plus a 17.5 gap give py2 = py1+94.3, and the same again gives py3 =
            ' py1+188.6. On the first slip the grids start near Y 88.8, 183.1 and 277.4.
            For contLinha = 0 To 21
                Select Case contLinha
                    Case 0, 7, 14, 21, 22, 23, 24
                        'Desenha as barras horizontais
                        recTeste = New RectangleF(intPosicaoXF, intPosicaoYF, 12, 6)
                        e.Graphics.FillRectangle(myBrush, recTeste)
                    Case Else
                        'Desenha as barras verticais
                        rec = New RectangleF(intPosicaoXF, intPosicaoYF, 12, 7)
                        e.Graphics.FillRectangle(myBrush, rec)
                End Select
                Select Case contLinha
                    Case 0
                        ' Set absolutely rather than added, so the first grid's start is measured
                        ' from the shifted p1Y and not from the bar just drawn.
                        intPosicaoYF = 13.3
                        intPosicaoYF = intPosicaoYF + p1Y
                        py1 = intPosicaoYF
                    Case 1 To 6, 8 To 13, 15 To 20 ' linhas
                        intPosicaoYF = intPosicaoYF + 12.8
                    Case 7
                        'FAZ UMA COPIA DA COORDENADA Y ONDE A COLUNA ESTA INICIANDO
                        intPosicaoYF = intPosicaoYF + 17.5
                        py2 = intPosicaoYF
                    Case 14
                        intPosicaoYF = intPosicaoYF + 17.5
                        py3 = intPosicaoYF
                    Case 21
                        intPosicaoYF = intPosicaoYF + 23
                    Case 22 'PARENTEIS
                        wLinha = intPosicaoXF
                        intPosicaoXF = 42 + p1X
                        rec3P = New RectangleF(intPosicaoXF, intPosicaoYF, 14, 6)
                        e.Graphics.FillRectangle(myBrush, rec3P)
                        intPosicaoXF = wLinha
                        intPosicaoYF = intPosicaoYF + 33.5

                    Case 23
                        intPosicaoYF = intPosicaoYF + 33.5
                End Select
            Next
            'NUMEROS e SUAS CAIXINHAS
            For quadrante = 0 To 2
                Select Case quadrante
                    Case 0
                        intPosicaoXF = 42 + p1X
                        pyColuna = py1
                    Case 1
                        intPosicaoXF = 42 + p1X
                        pyColuna = py2
                    Case 2
                        intPosicaoXF = 42 + p1X
                        pyColuna = py3
                End Select
                myBrush.Color = Color.Black
                ' Marks one card per grid, with rows placed 13 apart and columns 25.5 apart. For
                ' example, "37" → row 3, column 6 → a 14×6 box at X = 42 + p1X + 153, Y = pyColuna
                ' + 39. Numbers up to 60 map to rows 0–5.
                CardCella = CStr(arrCard(intCountCard))
                For cont2 = 0 To 10 Step 2
                    strDezena = CardCella.Substring(cont2, 2).ToString
                    contLinha = fLinha(strDezena) 'LINHA
                    cont = fColuna(strDezena) 'COLUNA
                    intPosicaoYF = pyColuna + (contLinha * 13)
                    CatacaoX = (cont * 25.5)
                    rest3 = New RectangleF(intPosicaoXF + (CatacaoX), intPosicaoYF, 14, 6)
                    e.Graphics.FillRectangle(myBrush, rest3)
                Next
                ' As in the Dupla Sena handler, the job ends as soon as the last card is marked,
                ' even partway through a sheet, and the counters are reset for the next print.
                intCountCard = intCountCard + 1
                If intCountCard > arrCard.Count - 1 Then
                    e.HasMorePages = False
                    myBrush.Dispose()
                    myPen.Dispose()
                    intCountCard = intCountCardInicial
                    pageNumber = pageNumberInicial
                    Exit Sub
                Else
                    e.HasMorePages = True
                End If
            Next
        Next 'INTPaginas
        ' The sheet count is raised once per full sheet of twelve cards.
        pageNumber = pageNumber + 1

        If pageNumber > 1 Then
            RuleTime = True
            If Not RuleTime Then
                e.HasMorePages = False
                myBrush.Dispose()
                myPen.Dispose()
                intCountCard = intCountCardInicial
                pageNumber = pageNumberInicial
                MsgBox("Para imprimir  TODOS os volantes entre com o serial correto em -Ajuda-Contato- e clique OK." & vbCrLf & "Reinicie o programa.", MsgBoxStyle.Information, "Aviso...")
                Exit Sub
            End If
        End If

        'Caso alcance o limite de página ele cancela e sai
        If PrintDocumentVolanteMega.PrinterSettings.ToPage >= 1 And pageNumber > PrintDocumentVolanteMega.PrinterSettings.ToPage Then
            e.HasMorePages = False
            myBrush.Dispose()
            myPen.Dispose()
            intCountCard = intCountCardInicial
            pageNumber = pageNumberInicial
        End If
    End Sub

    ''' <summary>
    ''' Integer-coordinate variant of the Mega-Sena sheet, with the same four slips, card labels and
    ''' three marked grids per slip. It uses whole-unit spacings (13 between rows, 17 between grids)
    ''' and rounds mark positions to whole units. After sheet 1000, it also compares ExisteLU's
    ''' result with ModuleQuina.strSerialLicenca.
    ''' </summary>
    Private Sub oldPrintDocumentVolanteMega_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim myBrush As New SolidBrush(Color.Black)
        Dim myPen As New Pen(Color.Black)
        Dim intPaginas As Integer
        Dim p1X As Integer
        Dim p1Y As Integer
        Dim py2 As Integer
        Dim py3 As Integer
        Dim py1 As Integer
        Dim cont As Integer
        Dim i2 As Integer
        Dim intpage As Integer
        Dim quadrante As Integer
        Dim contLinha As Integer
        Dim j2 As Integer
        Dim s1 As String
        Dim s2 As String
        Dim s3 As String
        Dim rec As Rectangle
        Dim rec2 As Rectangle
        Dim wLinha As Integer
        Dim cont2 As Integer
        Dim CardCella As String
        Dim pyColuna As Integer
        Dim CatacaoX As Double
        Dim strDezena As String
        Dim rest3 As Rectangle
        Dim sSerial As String

        If pageNumber = 0 Then pageNumber = 1

        e.Graphics.DrawString("Pág. " & pageNumber, fArial10, myBrush, 650, 0)

        For intPaginas = 0 To 3
            'Desenha as 4 paginas do Volante
            Select Case intPaginas
                Case 0
                    p1X = 0
                    p1Y = 0
                Case 1
                    p1X = 330
                    p1Y = 0
                Case 2
                    p1X = 0
                    p1Y = 520
                Case 3
                    p1X = 330
                    p1Y = 520
            End Select
            intPosicaoX = p1X
            intPosicaoY = p1Y
            'Desenha as coordenadas para cortar as grades na impressao
            Select Case intPaginas
                Case 0
                    e.Graphics.DrawLine(myPen, 310, 0, 350, 0) ' Lado a Lado
                    e.Graphics.DrawLine(myPen, 325, 0, 325, 20) 'superior
                    e.Graphics.DrawLine(myPen, 310, 520, 350, 520) ' Lado a Lado
                    e.Graphics.DrawLine(myPen, 325, 500, 325, 540) 'superior
                Case 1
                    e.Graphics.DrawLine(myPen, 640, 0, 660, 0) 'superior
                    e.Graphics.DrawLine(myPen, 660, 0, 660, 20) 'superior
                    e.Graphics.DrawLine(myPen, 640, 520, 660, 520) 'superior
                    e.Graphics.DrawLine(myPen, 660, 500, 660, 540) 'superior
                Case 2
                Case 3
            End Select
            e.Graphics.DrawLine(myPen, intPosicaoX, intPosicaoY, intPosicaoX + 100, intPosicaoY)
            e.Graphics.DrawString("MEGA-SENA", fArial10, myBrush, intPosicaoX, intPosicaoY + 3)
            'Escreve os cartões na coordenada correta do texto, ao lado da mega
            intpage = intCountCard
            ' Card labels work as in the Single version: three per slip, read from a local copy of
            ' the counter.
            For i2 = 0 To 2
                If intpage > arrCard.Count - 1 Then Exit For
                s1 = CStr(arrCard(intpage))
                s2 = String.Empty
                s3 = String.Empty
                For j2 = 0 To 10 Step 2
                    s2 = s1.Substring(j2, 2).ToString
                    s3 = s3 & s2
                    If j2 < 10 Then s3 = s3 & "-"
                Next
                e.Graphics.DrawString(s3, fArial7, myBrush, intPosicaoX + 200, intPosicaoY + 3 + (i2 * 10))
                intpage = intpage + 1
                s3 = ""
            Next
            'Fim dos cartoes
            p1Y = p1Y + 75
            'QUADRADO SUPERIOR DIREITO
            intPosicaoX = 0 + 17 + p1X
            intPosicaoY = 0 + p1Y
            ' Draws top squares at X offsets 17, 41, 66 and 91, each 15×6.
            For cont = 0 To 3
                rec = New Rectangle(intPosicaoX, intPosicaoY, 15, 6)
                e.Graphics.FillRectangle(myBrush, rec)
                Select Case cont
                    Case 0
                        intPosicaoX = 41 + p1X
                    Case 1
                        intPosicaoX = 66 + p1X
                    Case 2
                        intPosicaoX = 91 + p1X
                End Select
            Next
            'QUADRADOS GRANDES
            intPosicaoX = 0 + p1X
            intPosicaoY = 0 + p1Y
            ' Draws 25 bars, each 11×7. py1 = p1Y+13; six 13-unit steps and a 17-unit gap then
            ' give py2 = py1+95 and py3 = py2+95, so 88, 183 and 278 on the first slip.
            For contLinha = 0 To 24
                rec2 = New Rectangle(intPosicaoX, intPosicaoY, 11, 7)
                e.Graphics.FillRectangle(myBrush, rec2)
                Select Case contLinha
                    Case 0
                        intPosicaoY = 13 + p1Y
                        py1 = intPosicaoY
                    Case 1, 2, 3, 4, 5, 6, 8, 9, 10, 11, 12, 13, 15, 16, 17, 18, 19, 20 ' linhas
                        intPosicaoY = intPosicaoY + 13
                    Case 7
                        'FAZ UMA COPIA DA COORDENADA Y ONDE A COLUNA ESTA INICIANDO
                        intPosicaoY = intPosicaoY + 17
                        py2 = intPosicaoY
                    Case 14
                        intPosicaoY = intPosicaoY + 17
                        py3 = intPosicaoY
                    Case 21
                        intPosicaoY = intPosicaoY + 24
                    Case 22
                        'PARENTEIS
                        wLinha = intPosicaoX
                        intPosicaoX = 45 + p1X
                        intPosicaoX = wLinha
                        intPosicaoY = intPosicaoY + 34

                    Case 23
                        intPosicaoY = intPosicaoY + 34
                End Select
            Next
            'NUMEROS e SUAS CAIXINHAS
            For quadrante = 0 To 2
                Select Case quadrante
                    Case 0
                        intPosicaoX = 41 + p1X
                        pyColuna = py1
                    Case 1
                        intPosicaoX = 41 + p1X
                        pyColuna = py2
                    Case 2
                        intPosicaoX = 41 + p1X
                        pyColuna = py3
                End Select

                myBrush.Color = Color.Black
                CardCella = CStr(arrCard(intCountCard))
                For cont2 = 0 To 10 Step 2
                    strDezena = CardCella.Substring(cont2, 2).ToString
                    contLinha = fLinha(strDezena) 'LINHA
                    cont = fColuna(strDezena) 'COLUNA
                    intPosicaoY = pyColuna + (contLinha * 13)
                    CatacaoX = (cont * 25.5)
                    ' X is rounded with CInt, which rounds halves to the even neighbour. Column 3
                    ' gives 41 + 76.5 = 117.5 → 118, while column 1 gives 41 + 25.5 = 66.5 → 66.
                    rest3 = New Rectangle(CInt(intPosicaoX + CatacaoX), intPosicaoY, 14, 6)
                    e.Graphics.FillRectangle(myBrush, rest3)
                Next
                intCountCard = intCountCard + 1
                If intCountCard > arrCard.Count - 1 Then
                    e.HasMorePages = False
                    myBrush.Dispose()
                    myPen.Dispose()
                    intCountCard = intCountCardInicial
                    pageNumber = pageNumberInicial
                    Exit Sub
                Else
                    e.HasMorePages = True
                End If
            Next
        Next 'INTPaginas
        pageNumber = pageNumber + 1

        ' Once pageNumber exceeds 1000, printing continues only while ExisteLU returns the stored
        ' licence serial and not the fixed literal. Otherwise the job ends and the counters are
        ' reset.
        If pageNumber > 1000 Then
            sSerial = ExisteLU()
            If sSerial <> ModuleQuina.strSerialLicenca Or sSerial = "srmn" Then
                e.HasMorePages = False
                myBrush.Dispose()
                myPen.Dispose()
                intCountCard = intCountCardInicial
                pageNumber = pageNumberInicial
                Exit Sub
            End If
        End If
        'Caso alcance o limite de página ele cancela e sai
        If PrintDocumentVolanteMega.PrinterSettings.ToPage >= 1 And pageNumber > PrintDocumentVolanteMega.PrinterSettings.ToPage Then
            e.HasMorePages = False
            myBrush.Dispose()
            myPen.Dispose()
            intCountCard = intCountCardInicial
            pageNumber = pageNumberInicial
        End If
    End Sub

    ''' <summary>
    ''' Draws one sheet of four Quina slips, each with two grids of up to eight rows of ten. Each
    ''' grid is marked with one five-number card, so a full sheet takes eight cards. Beside each
    ''' title it prints the next two cards as text. While laying out a slip it also stores the
    ''' column and row offsets in arrPosicaoX and arrPosicaoY, but it places its own marks by direct
    ''' arithmetic.
    ''' </summary>
    Private Sub PrintDocumentVolanteQuina_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentVolanteQuina.PrintPage
        ' Under Mono, text on a printer page ignores the page unit (hundredths of an inch) and lands in
        ' points: all is drawn in points scaled by 0.72, set anew on each page (Mono reuses the Graphics).
        If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.PageUnit = GraphicsUnit.Point : e.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
        Dim dblyInicial As Single = 0
        Dim myBrush As New SolidBrush(Color.Black)
        Dim myPen As New Pen(Color.Black)
        Dim intPaginas As Integer
        Dim p1X As Single
        Dim p1YMargem As Single
        Dim p1Y As Single
        Dim intpage As Integer
        Dim i2 As Integer
        Dim pyColuna As Single
        Dim py3 As Single
        Dim py1 As Single
        Dim j2 As Integer
        Dim s1 As String
        Dim s2 As String
        Dim s3 As String
        Dim cont As Integer
        Dim rec As RectangleF
        Dim contLinha As Integer
        Dim recTeste As RectangleF
        Dim rec2Quadrado As RectangleF
        Dim wLinha As Single
        Dim rec3P As RectangleF
        Dim cont2 As Integer
        Dim quadrante As Integer
        Dim CardCella As String
        Dim CatacaoX As Double
        Dim coluna As Integer
        Dim linha As Integer
        Dim strDezena As String
        Dim rest3 As RectangleF

        If pageNumber = 0 Then pageNumber = 1

        e.Graphics.DrawString("Pág. " & pageNumber, fArial10, myBrush, 650, 0)

        ' Four slips per sheet, at the same quadrants as the other slip handlers.
        For intPaginas = 0 To 3
            'Desenha as 4 paginas do Volante
            Select Case intPaginas
                Case 0
                    p1X = 0
                    p1Y = 0
                Case 1
                    p1X = 330
                    p1Y = 0
                Case 2
                    p1X = 0
                    p1Y = 520
                Case 3
                    p1X = 330
                    p1Y = 520
            End Select
            intPosicaoXF = p1X
            intPosicaoYF = p1Y
            'Desenha as coordenadas para cortar as grades na impressao
            Select Case intPaginas
                Case 0
                    e.Graphics.DrawLine(myPen, 310, 0, 350, 0) ' Lado a Lado
                    e.Graphics.DrawLine(myPen, 325, 0, 325, 20) 'superior
                    e.Graphics.DrawLine(myPen, 310, 520, 350, 520) ' Lado a Lado
                    e.Graphics.DrawLine(myPen, 325, 500, 325, 540) 'superior
                Case 1
                    e.Graphics.DrawLine(myPen, 640, 0, 660, 0) 'superior
                    e.Graphics.DrawLine(myPen, 660, 0, 660, 20) 'superior
                    e.Graphics.DrawLine(myPen, 640, 520, 660, 520) 'superior
                    e.Graphics.DrawLine(myPen, 660, 500, 660, 540) 'superior
                Case 2
                Case 3
            End Select
            e.Graphics.DrawLine(myPen, intPosicaoXF, intPosicaoYF, intPosicaoXF + 100, intPosicaoYF)
            e.Graphics.DrawString("QUINA", fArial10, myBrush, intPosicaoXF, intPosicaoYF + 3)
            'Escreve os cartões na coordenada correta do texto, ao lado da quina
            intpage = intCountCard
            ' Two labels per slip, matching the two grids. Each card is five two-digit numbers
            ' joined by hyphens, so "0510152025" → "05-10-15-20-25".
            For i2 = 0 To 1
                If intpage > arrCard.Count - 1 Then Exit For

                s1 = CStr(arrCard(intpage))
                s3 = ""
                For j2 = 0 To 8 Step 2
                    s2 = s1.Substring(j2, 2).ToString
                    s3 = s3 & s2
                    If j2 < 8 Then s3 = s3 & "-"
                Next
                e.Graphics.DrawString(s3, fArial7, myBrush, intPosicaoXF + 200, intPosicaoYF + 3 + (i2 * 10))
                intpage = intpage + 1
                s3 = ""
            Next
            'Fim dos cartoes
            'Ajuste da posição Y inicial onde começam a desenhar as caixinhas
            p1YMargem = Convert.ToSingle(75.5)
            'QUADRADO SUPERIOR DIREITO
            intPosicaoXF = 0 + 17 + p1X
            intPosicaoYF = p1YMargem + p1Y
            ' The loop runs cont 0–10 but draws only at 0, 2 and 4. Because each branch moves X
            ' for the next pass, the squares land at X offsets 17, 67 and 117. The same branches
            ' record the ten column offsets 42–267 in arrPosicaoX, and cont 10 matches no branch.
            For cont = 0 To 10
                'Cria 3 quadrados acima das caixinhas de linhas
                If cont = 0 Or cont = 2 Or cont = 4 Then
                    rec = New RectangleF(intPosicaoXF, intPosicaoYF, 16, 7)
                    e.Graphics.FillRectangle(myBrush, rec)
                End If
                Select Case cont
                    Case 0
                        intPosicaoXF = Convert.ToSingle(42 + p1X)
                        arrPosicaoX(0) = 42
                    Case 1
                        intPosicaoXF = Convert.ToSingle(67 + p1X)
                        arrPosicaoX(1) = 67
                    Case 2
                        intPosicaoXF = Convert.ToSingle(92 + p1X)
                        arrPosicaoX(2) = 92
                    Case 3
                        intPosicaoXF = Convert.ToSingle(117 + p1X)
                        arrPosicaoX(3) = 117
                    Case 4
                        intPosicaoXF = Convert.ToSingle(142 + p1X)
                        arrPosicaoX(4) = 142
                    Case 5
                        intPosicaoXF = Convert.ToSingle(167 + p1X)
                        arrPosicaoX(5) = 167
                    Case 6
                        intPosicaoXF = Convert.ToSingle(192 + p1X)
                        arrPosicaoX(6) = 192
                    Case 7
                        intPosicaoXF = Convert.ToSingle(217 + p1X)
                        arrPosicaoX(7) = 217
                    Case 8
                        intPosicaoXF = Convert.ToSingle(242 + p1X)
                        arrPosicaoX(8) = 242
                    Case 9
                        intPosicaoXF = Convert.ToSingle(267 + p1X)
                        arrPosicaoX(9) = 267
                End Select
            Next
            'Fim do quadrado superior
            'QUADRADOS GRANDES
            intPosicaoYF = p1YMargem + p1Y
            intPosicaoXF = 0 + p1X
            dblyInicial = 0
            ' Draws 22 bars; bars 9, 18, 19, 20 and 21 are 6 tall and the rest are 7. The first
            ' grid starts at py1 = p1Y + 75.5 + 18 = p1Y + 93.5. Eight 12.8 steps (cases 1–8) and
            ' a 22-unit gap give py3 = py1 + 124.4, so 93.5 and 217.9 on the first slip. Cases 0–7
            ' also record arrPosicaoY as 18 + 12.8·k.
            For contLinha = 0 To 21
                Select Case contLinha
                    Case 9, 18, 19, 20, 21
                        recTeste = New RectangleF(intPosicaoXF, intPosicaoYF, 12, 6)
                        e.Graphics.FillRectangle(myBrush, recTeste)
                    Case Else
                        rec2Quadrado = New RectangleF(intPosicaoXF, intPosicaoYF, 12, 7)
                        e.Graphics.FillRectangle(myBrush, rec2Quadrado)
                End Select
                Select Case contLinha

                    Case 0
                        intPosicaoYF = Convert.ToSingle((18 / 1) * 1 + p1YMargem + p1Y)
                        py1 = intPosicaoYF
                        arrPosicaoY(0) = 18
                    Case 1
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                        arrPosicaoY(1) = 30.8
                    Case 2
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                        arrPosicaoY(2) = 43.6
                    Case 3
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                        arrPosicaoY(3) = 56.4
                    Case 4
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                        arrPosicaoY(4) = 69.2
                    Case 5
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                        arrPosicaoY(5) = 82
                    Case 6
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                        arrPosicaoY(6) = 94.8
                    Case 7
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                        arrPosicaoY(7) = 107.6
                    Case 8
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                    Case 9
                        'FAZ UMA COPIA DA COORDENADA Y ONDE A COLUNA ESTA INICIANDO
                        intPosicaoYF = intPosicaoYF + 16 + 6
                        py3 = intPosicaoYF
                    Case 10, 11, 12, 13, 14, 15, 16, 17 ' linhas
                        intPosicaoYF = intPosicaoYF + 12.8
                    ' Moves down 26 and draws the extra square at X offset 42 on the row where bar
                    ' 19 will be drawn. X is saved and restored so the bars stay at the left edge.
                    Case 18
                        intPosicaoYF = intPosicaoYF + 20 + 6
                        'Desenha o parentesis
                        wLinha = intPosicaoXF
                        intPosicaoXF = 42 + p1X
                        rec3P = New RectangleF(intPosicaoXF, intPosicaoYF, 16, 7)
                        e.Graphics.FillRectangle(myBrush, rec3P)
                        intPosicaoXF = wLinha
                    Case 19
                        intPosicaoYF = intPosicaoYF + 32 + 6
                    Case 20
                        intPosicaoYF = intPosicaoYF + 30 + 6
                End Select
            Next
            'NUMEROS e SUAS CAIXINHAS
            For quadrante = 0 To 1
                Select Case quadrante
                    Case 0
                        intPosicaoXF = 42 + p1X
                        pyColuna = py1
                    Case 1
                        intPosicaoXF = 42 + p1X
                        pyColuna = py3
                End Select
                myBrush.Color = Color.Black
                ' Five numbers per card, at offsets 0–8. Rows step 12.8, like the timing bars, and
                ' columns 25.5. For example, "37" → row 3, column 6 → a 16×7 box at X = 42 + p1X +
                ' 153, Y = pyColuna + 38.4. Numbers up to 80 map to rows 0–7.
                CardCella = CStr(arrCard(intCountCard))
                'IMPRIME AS CASINHAS NEGRAS DAS DEZENAS
                For cont2 = 0 To 8 Step 2
                    strDezena = CardCella.Substring(cont2, 2).ToString
                    linha = fLinha(strDezena) 'LINHA
                    coluna = fColuna(strDezena) 'COLUNA
                    intPosicaoYF = Convert.ToSingle(pyColuna + linha * 12.8)
                    CatacaoX = coluna * 25.5
                    rest3 = New RectangleF(intPosicaoXF + CatacaoX, intPosicaoYF, 16, 7)
                    e.Graphics.FillRectangle(myBrush, rest3)
                Next
                ' One card per grid; the end-of-data and ToPage handling match the other slip
                ' handlers.
                intCountCard = intCountCard + 1
                If intCountCard > arrCard.Count - 1 Then
                    e.HasMorePages = False
                    myBrush.Dispose()
                    myPen.Dispose()
                    intCountCard = intCountCardInicial
                    pageNumber = pageNumberInicial
                    Exit Sub
                Else
                    e.HasMorePages = True
                End If
            Next
        Next 'INTPaginas
        pageNumber = pageNumber + 1

        'Caso alcance o limite de página ele cancela e sai
        If PrintDocumentVolanteQuina.PrinterSettings.ToPage >= 1 And pageNumber > PrintDocumentVolanteQuina.PrinterSettings.ToPage Then
            e.HasMorePages = False
            myBrush.Dispose()
            myPen.Dispose()
            intCountCard = intCountCardInicial
            pageNumber = pageNumberInicial
        End If
    End Sub

    ''' <summary>
    ''' Two-pass variant of the Quina sheet. The first loop draws the layout of all four slips,
    ''' which fills arrPosicaoX and arrPosicaoY and records dblyInicial on the first slip. Only then
    ''' does the second loop mark cards through GetCoordenadasDezena. This order is required because
    ''' the lookup reads the arrays the first pass writes; the layout is drawn for every slip even
    ''' when fewer cards remain.
    ''' </summary>
    Private Sub PrintDocumentVolanteQuina_PrintPage_ERR(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim dblyInicial As Single = 0
        Dim myBrush As New SolidBrush(Color.Black)
        Dim myPen As New Pen(Color.Black)
        Dim intPaginas As Integer
        Dim p1X As Single
        Dim p1YMargem As Single
        Dim p1Y As Single
        Dim py1 As Single
        Dim intpage As Integer
        Dim i2 As Integer
        Dim j2 As Integer
        Dim s1 As String
        Dim s2 As String
        Dim s3 As String
        Dim cont As Integer
        Dim rec As RectangleF
        Dim contLinha As Integer
        Dim rec2 As RectangleF
        Dim rec2Quadrado As RectangleF
        Dim wLinha As Single
        Dim rec3P As RectangleF
        Dim contCartao As Integer
        Dim CardCella As String
        Dim vetorPos As Array
        Dim col2 As Integer
        Dim posX As Single
        Dim posY As Single
        Dim dezena As String
        Dim rest3 As RectangleF

        If pageNumber = 0 Then pageNumber = 1

        e.Graphics.DrawString("Pág. " & pageNumber, fArial10, myBrush, 650, 0)

        For intPaginas = 0 To 3
            'Desenha as 4 paginas do Volante
            Select Case intPaginas
                Case 0
                    p1X = 0
                    p1Y = 0
                Case 1
                    p1X = 330
                    p1Y = 0
                Case 2
                    p1X = 0
                    p1Y = 520
                Case 3
                    p1X = 330
                    p1Y = 520
            End Select
            intPosicaoXF = p1X
            intPosicaoYF = p1Y
            'Desenha as coordenadas para cortar as grades na impressao
            Select Case intPaginas
                Case 0
                    e.Graphics.DrawLine(myPen, 310, 0, 350, 0) ' Lado a Lado
                    e.Graphics.DrawLine(myPen, 325, 0, 325, 20) 'superior
                    e.Graphics.DrawLine(myPen, 310, 520, 350, 520) ' Lado a Lado
                    e.Graphics.DrawLine(myPen, 325, 500, 325, 540) 'superior
                Case 1
                    e.Graphics.DrawLine(myPen, 640, 0, 660, 0) 'superior
                    e.Graphics.DrawLine(myPen, 660, 0, 660, 20) 'superior
                    e.Graphics.DrawLine(myPen, 640, 520, 660, 520) 'superior
                    e.Graphics.DrawLine(myPen, 660, 500, 660, 540) 'superior
                Case 2
                Case 3
            End Select
            e.Graphics.DrawLine(myPen, intPosicaoXF, intPosicaoYF, intPosicaoXF + 100, intPosicaoYF)
            e.Graphics.DrawString("QUINA", fArial10, myBrush, intPosicaoXF, intPosicaoYF + 3)
            'Escreve os cartões na coordenada correta do texto, ao lado da quina
            intpage = intCountCard
            For i2 = 0 To 1
                If intpage > arrCard.Count - 1 Then Exit For
                s1 = CStr(arrCard(intpage))
                s3 = ""
                For j2 = 0 To 8 Step 2
                    s2 = s1.Substring(j2, 2).ToString
                    s3 = s3 & s2
                    If j2 < 8 Then s3 = s3 & "-"
                Next
                e.Graphics.DrawString(s3, fArial7, myBrush, intPosicaoXF + 200, intPosicaoYF + 3 + (i2 * 10))
                intpage = intpage + 1
                s3 = ""
            Next
            'Fim dos cartoes
            p1YMargem = Convert.ToSingle(75.5)
            'QUADRADO SUPERIOR DIREITO
            intPosicaoXF = 0 + 17 + p1X
            intPosicaoYF = p1YMargem + p1Y
            For cont = 0 To 10
                'Cria 3 quadrados acima das caixinhas de linhas
                If cont = 0 Or cont = 2 Or cont = 4 Then
                    rec = New RectangleF(intPosicaoXF, intPosicaoYF, 16, 7)
                    e.Graphics.FillRectangle(myBrush, rec)
                End If
                Select Case cont
                    Case 0
                        intPosicaoXF = Convert.ToSingle(42 + p1X)
                        arrPosicaoX(0) = 42
                    Case 1
                        intPosicaoXF = Convert.ToSingle(67 + p1X)
                        arrPosicaoX(1) = 67
                    Case 2
                        intPosicaoXF = Convert.ToSingle(92 + p1X)
                        arrPosicaoX(2) = 92
                    Case 3
                        intPosicaoXF = Convert.ToSingle(117 + p1X)
                        arrPosicaoX(3) = 117
                    Case 4
                        intPosicaoXF = Convert.ToSingle(142 + p1X)
                        arrPosicaoX(4) = 142
                    Case 5
                        intPosicaoXF = Convert.ToSingle(167 + p1X)
                        arrPosicaoX(5) = 167
                    Case 6
                        intPosicaoXF = Convert.ToSingle(192 + p1X)
                        arrPosicaoX(6) = 192
                    Case 7
                        intPosicaoXF = Convert.ToSingle(217 + p1X)
                        arrPosicaoX(7) = 217
                    Case 8
                        intPosicaoXF = Convert.ToSingle(242 + p1X)
                        arrPosicaoX(8) = 242
                    Case 9
                        intPosicaoXF = Convert.ToSingle(267 + p1X)
                        arrPosicaoX(9) = 267
                End Select
            Next
            'Fim do quadrado superior
            'QUADRADOS GRANDES
            intPosicaoYF = p1YMargem + p1Y
            intPosicaoXF = 0 + p1X
            dblyInicial = 0
            ' Uses the same bar sequence as the Single Quina handler, except that Case 9 records
            ' the second grid's start on the first slip only.
            For contLinha = 0 To 21
                Select Case contLinha

                    Case 9, 18, 19, 20, 21
                        rec2 = New RectangleF(intPosicaoXF, intPosicaoYF, 12, 6)
                        e.Graphics.FillRectangle(myBrush, rec2)
                    Case Else
                        rec2Quadrado = New RectangleF(intPosicaoXF, intPosicaoYF, 12, 7)
                        e.Graphics.FillRectangle(myBrush, rec2Quadrado)

                End Select
                Select Case contLinha

                    Case 0
                        intPosicaoYF = Convert.ToSingle(18.0 + p1YMargem + p1Y)
                        arrPosicaoY(0) = 18
                    Case 1
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                        arrPosicaoY(1) = 30.8
                    Case 2
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                        arrPosicaoY(2) = 43.6
                    Case 3
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                        arrPosicaoY(3) = 56.4
                    Case 4
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                        arrPosicaoY(4) = 69.2
                    Case 5
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                        arrPosicaoY(5) = 82
                    Case 6
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                        arrPosicaoY(6) = 94.8
                    Case 7
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                        arrPosicaoY(7) = 107.6
                    Case 8
                        intPosicaoYF = Convert.ToSingle(intPosicaoYF + 12.8)
                    Case 9
                        'FAZ UMA COPIA DA COORDENADA Y ONDE A COLUNA ESTA INICIANDO
                        intPosicaoYF = intPosicaoYF + 16 + 6
                        ' dblyInicial is taken from the first slip only: 75.5 + 18 + 8·12.8 + 22 =
                        ' 217.9 with p1Y = 0. It is reused as the second-grid offset for every
                        ' slip in the marking pass.
                        If intPaginas = 0 Then
                            dblyInicial = intPosicaoYF
                            py1 = intPosicaoYF
                        End If
                    Case 10, 11, 12, 13, 14, 15, 16, 17 ' linhas
                        intPosicaoYF = intPosicaoYF + 12.8
                    Case 18
                        intPosicaoYF = intPosicaoYF + 20 + 6
                        'Desenha o parentesis
                        wLinha = intPosicaoXF
                        intPosicaoXF = 42 + p1X
                        rec3P = New RectangleF(intPosicaoXF, intPosicaoYF, 16, 7)
                        e.Graphics.FillRectangle(myBrush, rec3P)
                        intPosicaoXF = wLinha
                    Case 19
                        intPosicaoYF = intPosicaoYF + 32 + 6
                    Case 20
                        intPosicaoYF = intPosicaoYF + 30 + 6
                End Select
            Next
        Next 'Desenha as 4 paginas do Volante
        ' Marking pass: two cards per slip. The first card uses a grid offset of 0 and the second
        ' adds dblyInicial.
        For intPaginas = 0 To 3
            'Desenha as 4 paginas do Volante
            Select Case intPaginas
                Case 0
                    p1X = 0
                    p1Y = 0
                Case 1
                    p1X = 330
                    p1Y = 0
                Case 2
                    p1X = 0
                    p1Y = 520
                Case 3
                    p1X = 330
                    p1Y = 520
            End Select
            For contCartao = 0 To 1
                ' Stops a slip from starting when intCountCard is already past the last card, as
                ' happens with an empty arrCard.
                If intCountCard > arrCard.Count - 1 Then
                    Exit For
                End If
                If contCartao = 0 Then
                    py1 = 0
                Else
                    py1 = dblyInicial
                End If
                myBrush.Color = Color.Black
                CardCella = CStr(arrCard(intCountCard))
                'IMPRIME AS CASINHAS NEGRAS DAS DEZENAS
                For col2 = 0 To 8 Step 2
                    dezena = CardCella.Substring(col2, 2).ToString
                    ' Each number's slip-relative offsets come from GetCoordenadasDezena; the slip
                    ' corner, the 75.5 margin and the grid offset are then added. For example,
                    ' "37" in the first grid of the first slip → X 192, Y 56.4 + 75.5 = 131.9.
                    vetorPos = GetCoordenadasDezena(dezena)
                    posX = Convert.ToSingle(vetorPos.GetValue(0))
                    posX = posX + p1X
                    posY = Convert.ToSingle(vetorPos.GetValue(1))
                    posY = posY + p1YMargem
                    posY = posY + p1Y
                    posY = posY + py1

                    rest3 = New RectangleF(posX, posY, 16, 7)
                    e.Graphics.FillRectangle(myBrush, rest3)
                Next

                ' Cards are used up only in the marking pass. Running out ends the job and resets
                ' the counters, as in the other handlers.
                intCountCard = intCountCard + 1

                If intCountCard > arrCard.Count - 1 Then
                    e.HasMorePages = False
                    myBrush.Dispose()
                    myPen.Dispose()
                    intCountCard = intCountCardInicial
                    pageNumber = pageNumberInicial
                    Exit Sub
                Else
                    e.HasMorePages = True
                End If
            Next
        Next 'INTPaginas
        pageNumber = pageNumber + 1

        'Caso alcance o limite de página ele cancela e sai
        If PrintDocumentVolanteQuina.PrinterSettings.ToPage >= 1 And pageNumber > PrintDocumentVolanteQuina.PrinterSettings.ToPage Then
            e.HasMorePages = False
            myBrush.Dispose()
            myPen.Dispose()
            intCountCard = intCountCardInicial
            pageNumber = pageNumberInicial
        End If
    End Sub


    ''' <summary>
    ''' Integer-coordinate Quina sheet that, like the Dupla Sena one, prints a faint number grid and
    ''' marks a card over it. Each slip has two grids of eight rows of ten (01–80), spaced 25 across
    ''' and 13 down. One card is marked per grid, so a full sheet takes eight cards.
    ''' </summary>
    Private Sub PrintDocumentVolanteQuina_PrintPage_OLDOLD(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim myBrush As New SolidBrush(Color.Black)
        Dim myPen As New Pen(Color.Black)
        e.Graphics.DrawString("Pág. " & pageNumber, fArial10, myBrush, 650, 0)
        Dim intPaginas As Integer = 0
        Dim p1X As Integer
        Dim p1Y As Integer
        Dim py2 As Integer
        Dim py1 As Integer
        Dim cont As Integer
        Dim quadrante As Integer
        Dim linha As Integer
        Dim rec As Rectangle
        Dim rec2 As Rectangle
        Dim colCard As Integer
        Dim col As Integer
        Dim contDezenas As Integer
        Dim cardCella As String
        Dim pyColuna As Integer
        Dim py3Sena2 As Integer

        For intPaginas = 0 To 3
            'Desenha as 4 paginas do Volante
            Select Case intPaginas
                Case 0
                    p1X = 0
                    p1Y = 0
                Case 1
                    p1X = 330
                    p1Y = 0
                Case 2
                    p1X = 0
                    p1Y = 520
                Case 3
                    p1X = 330
                    p1Y = 520
            End Select
            intPosicaoX = p1X
            intPosicaoY = p1Y
            e.Graphics.DrawLine(myPen, intPosicaoX, intPosicaoY, intPosicaoX + 100, intPosicaoY)
            e.Graphics.DrawString("Quina", fArial10, myBrush, intPosicaoX, intPosicaoY + 3)

            p1Y = p1Y + 75
            'QUADRADO SUPERIOR DIREITO
            intPosicaoX = 0 + 18 + p1X
            intPosicaoY = 0 + 0 + p1Y
            ' Step 2 gives the passes 0, 2 and 4, which draw squares at X offsets 18, 70 and 120.
            For cont = 0 To 4 Step 2
                rec = New Rectangle(intPosicaoX, intPosicaoY, 16, 6)
                e.Graphics.FillRectangle(myBrush, rec)
                Select Case cont
                    Case 0
                        intPosicaoX = 70 + p1X
                    Case 2
                        intPosicaoX = 120 + p1X
                End Select
            Next
            'QUADRADOS GRANDES
            intPosicaoX = 0 + p1X
            intPosicaoY = 0 + p1Y
            ' py1 = p1Y+17, where p1Y already includes the 75 shift. Eight 13-unit steps and a
            ' 21-unit gap give py2 = py1+125, so on the first slip the grids start at 92 and 217.
            For linha = 0 To 21
                rec2 = New Rectangle(intPosicaoX, intPosicaoY, 12, 6)
                e.Graphics.FillRectangle(myBrush, rec2)
                Select Case linha
                    Case 0
                        intPosicaoY = 17 + p1Y
                        py1 = intPosicaoY
                    Case 1, 2, 3, 4, 5, 6, 7, 8, 10, 11, 12, 13, 14, 15, 16, 17 ' linhas
                        intPosicaoY = intPosicaoY + 13
                    Case 9
                        'FAZ UMA COPIA DA COORDENADA Y ONDE A COLUNA ESTA INICIANDO
                        intPosicaoY = intPosicaoY + 21
                        py2 = intPosicaoY
                    Case 18
                        intPosicaoY = intPosicaoY + 27
                    Case 19
                        'PARENTEIS
                        Dim wLinha As Integer = intPosicaoX
                        intPosicaoX = 45 + p1X
                        Dim rec3 As New Rectangle(intPosicaoX, intPosicaoY, 16, 6)
                        e.Graphics.FillRectangle(myBrush, rec3)
                        intPosicaoX = wLinha
                        intPosicaoY = intPosicaoY + 37

                    Case 20
                        intPosicaoY = intPosicaoY + 37
                End Select
            Next
            'NUMEROS e SUAS CAIXINHAS
            For quadrante = 0 To 1
                Select Case quadrante
                    Case 0
                        intPosicaoX = 45 + p1X
                        pyColuna = py1
                    Case 1
                        intPosicaoX = 45 + p1X
                        pyColuna = py2
                End Select

                ' Row r, column c shows r·10 + c + 1, from 01 to 80, which matches fLinha and
                ' fColuna so each mark lands on its number.
                For contDezenas = 0 To 7
                    py3Sena2 = pyColuna + (contDezenas * 13)
                    For col = 0 To 9
                        Dim dezena As String = contDezenas & col
                        Dim intDezena As Integer = CInt(dezena) + 1
                        dezena = Format(intDezena, "0#")
                        Dim myStringFormat = New StringFormat
                        myStringFormat.Alignment = StringAlignment.Near
                        Dim r1 As New RectangleF(intPosicaoX + (col * 25), py3Sena2, 16, 6)
                        myBrush.Color = Color.FromArgb(95, 0, 0, 0)
                        e.Graphics.DrawString(dezena, fArial5, myBrush, r1, myStringFormat)
                    Next
                Next

                myBrush.Color = Color.Black

                ' Five numbers per card, each filling a 16×6 box over its printed number.
                cardCella = CStr(arrCard(intCountCard))
                For colCard = 0 To 8 Step 2
                    Dim strDezena As String = cardCella.Substring(colCard, 2).ToString
                    linha = fLinha(strDezena) 'LINHA
                    cont = fColuna(strDezena) 'COLUNA
                    intPosicaoY = pyColuna + (linha * 13)
                    Dim rest3 As New Rectangle(intPosicaoX + (cont * 25), intPosicaoY, 16, 6)
                    e.Graphics.FillRectangle(myBrush, rest3)
                Next
                intCountCard = intCountCard + 1
                ' End-of-data handling is the same as in the other slip handlers: the counters are
                ' reset and the job ends after the last card.
                If intCountCard > arrCard.Count - 1 Then
                    e.HasMorePages = False
                    myBrush.Dispose()
                    myPen.Dispose()
                    intCountCard = intCountCardInicial
                    pageNumber = pageNumberInicial
                    Exit Sub
                Else
                    e.HasMorePages = True
                End If
            Next
        Next 'INTPaginas
        pageNumber = pageNumber + 1

        If PrintDocumentVolanteMega.PrinterSettings.ToPage >= 1 And pageNumber > PrintDocumentVolanteMega.PrinterSettings.ToPage Then
            e.HasMorePages = False
            myBrush.Dispose()
            myPen.Dispose()
            intCountCard = intCountCardInicial
            pageNumber = pageNumberInicial
        End If
    End Sub

    ''' <summary>
    ''' Draws the same sheet as PrintDocumentVolanteQuina_PrintPage_OLDOLD: faint 01–80 grids and
    ''' two marked cards per slip, with the same counters and stopping rules.
    ''' </summary>
    Private Sub PrintDocumentVolanteQuina_PrintPageOLD(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim myBrush As New SolidBrush(Color.Black)
        Dim myPen As New Pen(Color.Black)
        e.Graphics.DrawString("Pág. " & pageNumber, fArial10, myBrush, 650, 0)
        Dim intPaginas As Integer = 0
        Dim p1X As Integer
        Dim p1Y As Integer
        Dim py2 As Integer
        Dim py1 As Integer
        Dim cont As Integer
        Dim quadrante As Integer
        Dim linha As Integer
        Dim rec As Rectangle
        Dim rec2 As Rectangle
        Dim colCard As Integer
        Dim col As Integer
        Dim contDezenas As Integer
        Dim cardCella As String
        Dim pyColuna As Integer
        Dim py3Sena2 As Integer

        For intPaginas = 0 To 3
            'Desenha as 4 paginas do Volante
            Select Case intPaginas
                Case 0
                    p1X = 0
                    p1Y = 0
                Case 1
                    p1X = 330
                    p1Y = 0
                Case 2
                    p1X = 0
                    p1Y = 520
                Case 3
                    p1X = 330
                    p1Y = 520
            End Select
            intPosicaoX = p1X
            intPosicaoY = p1Y
            e.Graphics.DrawLine(myPen, intPosicaoX, intPosicaoY, intPosicaoX + 100, intPosicaoY)
            e.Graphics.DrawString("Quina", fArial10, myBrush, intPosicaoX, intPosicaoY + 3)

            p1Y = p1Y + 75
            'QUADRADO SUPERIOR DIREITO
            intPosicaoX = 0 + 18 + p1X
            intPosicaoY = 0 + 0 + p1Y
            For cont = 0 To 4 Step 2
                rec = New Rectangle(intPosicaoX, intPosicaoY, 16, 6)
                e.Graphics.FillRectangle(myBrush, rec)
                Select Case cont
                    Case 0
                        intPosicaoX = 70 + p1X
                    Case 2
                        intPosicaoX = 120 + p1X
                End Select
            Next
            'QUADRADOS GRANDES
            intPosicaoX = 0 + p1X
            intPosicaoY = 0 + p1Y
            For linha = 0 To 21
                rec2 = New Rectangle(intPosicaoX, intPosicaoY, 12, 6)
                e.Graphics.FillRectangle(myBrush, rec2)
                Select Case linha
                    Case 0
                        intPosicaoY = 17 + p1Y
                        py1 = intPosicaoY
                    Case 1, 2, 3, 4, 5, 6, 7, 8, 10, 11, 12, 13, 14, 15, 16, 17 ' linhas
                        intPosicaoY = intPosicaoY + 13
                    Case 9
                        'FAZ UMA COPIA DA COORDENADA Y ONDE A COLUNA ESTA INICIANDO
                        intPosicaoY = intPosicaoY + 21
                        py2 = intPosicaoY
                    Case 18
                        intPosicaoY = intPosicaoY + 27
                    Case 19
                        'PARENTEIS
                        Dim wLinha As Integer = intPosicaoX
                        intPosicaoX = 45 + p1X
                        Dim rec3 As New Rectangle(intPosicaoX, intPosicaoY, 16, 6)
                        e.Graphics.FillRectangle(myBrush, rec3)
                        intPosicaoX = wLinha
                        intPosicaoY = intPosicaoY + 37

                    Case 20
                        intPosicaoY = intPosicaoY + 37
                End Select
            Next
            'NUMEROS e SUAS CAIXINHAS
            For quadrante = 0 To 1
                Select Case quadrante
                    Case 0
                        intPosicaoX = 45 + p1X
                        pyColuna = py1
                    Case 1
                        intPosicaoX = 45 + p1X
                        pyColuna = py2
                End Select

                ' Prints the labels 01–80 as eight rows of ten, joining row and column digits and
                ' adding one. For example, row 7, column 9 gives "79" → 80.
                For contDezenas = 0 To 7
                    py3Sena2 = pyColuna + (contDezenas * 13)
                    For col = 0 To 9
                        Dim dezena As String = contDezenas & col
                        Dim intDezena As Integer = CInt(dezena) + 1
                        dezena = Format(intDezena, "0#")
                        Dim myStringFormat = New StringFormat
                        myStringFormat.Alignment = StringAlignment.Near
                        Dim r1 As New RectangleF(intPosicaoX + (col * 25), py3Sena2, 16, 6)
                        myBrush.Color = Color.FromArgb(95, 0, 0, 0)
                        e.Graphics.DrawString(dezena, fArial5, myBrush, r1, myStringFormat)
                    Next
                Next

                myBrush.Color = Color.Black

                cardCella = CStr(arrCard(intCountCard))
                ' Each of the five numbers fills a 16×6 box at the grid left plus 25 per column,
                ' and pyColuna plus 13 per row.
                For colCard = 0 To 8 Step 2
                    Dim strDezena As String = cardCella.Substring(colCard, 2).ToString
                    linha = fLinha(strDezena) 'LINHA
                    cont = fColuna(strDezena) 'COLUNA
                    intPosicaoY = pyColuna + (linha * 13)
                    Dim rest3 As New Rectangle(intPosicaoX + (cont * 25), intPosicaoY, 16, 6)
                    e.Graphics.FillRectangle(myBrush, rest3)
                Next
                intCountCard = intCountCard + 1
                If intCountCard > arrCard.Count - 1 Then
                    e.HasMorePages = False
                    myBrush.Dispose()
                    myPen.Dispose()
                    intCountCard = intCountCardInicial
                    pageNumber = pageNumberInicial
                    Exit Sub
                Else
                    e.HasMorePages = True
                End If
            Next
        Next 'INTPaginas
        pageNumber = pageNumber + 1

        If PrintDocumentVolanteMega.PrinterSettings.ToPage >= 1 And pageNumber > PrintDocumentVolanteMega.PrinterSettings.ToPage Then
            e.HasMorePages = False
            myBrush.Dispose()
            myPen.Dispose()
            intCountCard = intCountCardInicial
            pageNumber = pageNumberInicial
        End If
    End Sub

    ''' <summary>
    ''' Looks up a number's slip-relative position from the tables built during the Quina layout.
    ''' The number minus one, padded to two digits, gives the row (tens digit) and column (units
    ''' digit). The result is a two-element Single array {arrPosicaoX(column), arrPosicaoY(row)}, so
    ''' "37" → 36 → row 3, column 6 → {192, 56.4}. Numbers over 80 give rows that have no entry in
    ''' arrPosicaoY.
    ''' </summary>
    Private Function GetCoordenadasDezena(ByVal strDezena As String) As Array
        Dim dblXY(1) As Single, intDezena As Integer

        intDezena = Convert.ToInt32(strDezena)

        intDezena = intDezena - 1
        Dim Coluna As Integer, Linha As Integer, dezena As String
        dezena = (Format(intDezena, "0#"))

        Coluna = Convert.ToInt32(dezena.Substring(1, 1))
        Linha = Convert.ToInt32(dezena.Substring(0, 1))
        dblXY(0) = Convert.ToSingle(arrPosicaoX(Coluna))
        dblXY(1) = Convert.ToSingle(arrPosicaoY(Linha))

        Return dblXY
    End Function
End Class

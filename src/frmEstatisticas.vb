''' <summary>
''' Builds and shows statistics over the draw results in arrResultado. Each result line holds a draw
''' number of up to four characters, a blank, five two-digit numbers between 1 and 80 separated by
''' single spaces, and a ten-character date. Load reads and organizes the results, counts number
''' pairs, and then fills six grids in a fixed order, because later steps read arrays that earlier
''' steps fill. MostrarResultados accumulates arrCriterio and arrParImpar, which CriteriosMaisSairam
''' and PreencherGridParImpar turn into rows. DezenasMaisSairam leaves arrDezMaisSairamSort ordered
''' by frequency, and EstatisticaAME splits that order into three bands. Resize lays the grids out
''' in four columns, btnRefazer recomputes for a chosen draw range, and closing only hides the form
''' so its grids survive.
''' </summary>
Public Class frmEstatisticas

    ''' <summary>
    ''' One slot per number from 1 to 80, at index number-1. DezenasMaisSairam first stores 0..79
    ''' here and then lets Array.Sort reorder it together with the counts, so afterwards slot k
    ''' holds the zero-based number with the k-th smallest count.
    ''' </summary>
    Public arrDezMaisSairam(79) As Integer
    ''' <summary>
    ''' Holds the same ascending order as arrDezMaisSairam, but as two-digit strings of the
    ''' one-based number such as "07", so slot 79 is the most drawn number. EstatisticaAME compares
    ''' these strings directly against substrings of each result line.
    ''' </summary>
    Public arrDezMaisSairamSort(79) As String
    ''' <summary>
    ''' Pair counts for numbers 1 to 80, indexed [smaller-1, larger-1]. AddDuplaMaisSairam sorts
    ''' each draw first, so only cells above the diagonal ever grow. Load is the only caller that
    ''' adds to it.
    ''' </summary>
    Public arrDuplaMais(79, 79) As Integer
    ''' <summary>
    ''' Point size picked from the primary screen width in the Resize handler and applied as the
    ''' form font.
    ''' </summary>
    Private sizeFonteLocal As Single


    ''' <summary>
    ''' Cancelling the close and hiding instead keeps this instance and its filled grids. btnSair's
    ''' Me.Close ends up here too, so this path never disposes the form.
    ''' </summary>
    Private Sub frmEstatisticas_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub frmEstatisticas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Each Configurar call sets ColumnCount and must run before its Redim partner, which
        ' indexes Columns(n) directly and would throw on a grid that has no columns yet.
        ConfigurarGridCriterioMais()
        RedimGridCriterioMais()
        ConfigurarGridAME()
        RedimGridAme()
        ConfigurarGridDezenasMaisSairam()
        RedimGridDezenasMais()
        ConfigurarGridResultados()
        RedimGridResultado()
        ConfigurarGridParImpar()
        RedimGridParImpar()
        ConfigurarGridDuplaMais()
        RedimGridDuplaMais()

        ' If the results cannot be read or organized, Load stops with the grids configured but
        ' empty, and none of the statistics arrays or range fields are set.
        Dim ret As Boolean = LerArquivoResultados()
        If ret = False Then
            Exit Sub
        End If
        ret = OrganizarResultados()
        If ret = False Then
            Exit Sub
        End If

        ' One buffer is reused for every draw. AddDuplaMaisSairam sorts it in place, which does no
        ' harm because all five slots are overwritten on the next pass.
        Dim arrIntSort As Integer() = New Integer(4) {}
        Dim strResultado As String = String.Empty
        ' Any parse or index failure inside the loop jumps to the empty Catch. Pair counting then
        ' stops at the first bad line, the pairs already counted stay in arrDuplaMais, and Load
        ' carries on.
        Try
            For iContResultado As Integer = 0 To arrResultado.Count - 1
                strResultado = arrResultado.GetValue(iContResultado).ToString
                '=========== Extrair o Número do Resultado início ============
                Dim strName As String = ""
                Dim strChar As String
                Dim strDez As String
                Dim iCont As Integer = 0
                ' The draw number is the run of non-blank characters among the first four. For
                ' "123 05 17 33 48 71..." the loop stops at the blank with iCont = 3, so the
                ' numbers start at 4. A four-character number leaves iCont at 4, and the numbers
                ' then start at 5.
                For iCont = 0 To 3
                    strChar = Trim(strResultado.Substring(iCont, 1)) '=== Posição  0
                    If strChar = "" Then Exit For
                    strName &= strChar
                Next
                ' Fourteen characters hold five two-digit numbers with one space between each,
                ' read at offsets 0, 3, 6, 9 and 12.
                strDez = strResultado.Substring(iCont + 1, 14)

                arrIntSort(0) = Integer.Parse(strDez.Substring(0, 2))
                arrIntSort(1) = Integer.Parse(strDez.Substring(3, 2))
                arrIntSort(2) = Integer.Parse(strDez.Substring(6, 2))
                arrIntSort(3) = Integer.Parse(strDez.Substring(9, 2))
                arrIntSort(4) = Integer.Parse(strDez.Substring(12, 2))
                AddDuplaMaisSairam(arrIntSort)
            Next
        Catch ex As Exception
        End Try

        ' The first and last result numbers become the default range. They are shown in the two
        ' masked boxes and later bound the EstatisticaAME loop.
        ObterSeqInicialFinal()
        mskInicial.Text = intSeqInicial
        mskFinal.Text = intSeqFinal

        ' arrCriterio is cleared entirely and arrParImpar in its first 36 cells, the 6 by 6 block
        ' that PreencherGridParImpar reads. Both must be zero before MostrarResultados starts
        ' adding to them.
        Array.Clear(arrCriterio, 0, arrCriterio.Length)
        Array.Clear(arrParImpar, 0, 36)

        ' The order below matters. MostrarResultados fills arrCriterio and arrParImpar, and
        ' DezenasMaisSairam fills arrDezMaisSairamSort; only after that can EstatisticaAME,
        ' CriteriosMaisSairam and PreencherGridParImpar use them. MostrarDuplaMaisSairam needs
        ' only the pair counts built above.
        MostrarResultados()

        DezenasMaisSairam()

        EstatisticaAME()

        CriteriosMaisSairam()

        PreencherGridParImpar()

        MostrarDuplaMaisSairam()
    End Sub

    ''' <summary>
    ''' Layout adapts only on screens at least 1024 wide, and 800x600 also returns at once. Font
    ''' size follows screen width: 8.25 up to 1024, 10 below 1400, and 12 from 1400. A Resize
    ''' before Load has made the grids' columns (inside InitializeComponent) does nothing.
    ''' </summary>
    Private Sub frmEstatisticas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If dgvResultado.ColumnCount < 5 Then Exit Sub
        Dim mWidth As Integer = 950
        Dim mHeight As Integer = 560
        ' The window can never be larger than the primary monitor, however far the user drags it.
        MaximumSize = SystemInformation.PrimaryMonitorSize
        Dim mWidthTela, mHeightTela As Double
        ' These are the primary monitor's dimensions, not the window's; the window's own client
        ' size is read from sender further down.
        mWidthTela = SystemInformation.PrimaryMonitorSize.Width
        mHeightTela = SystemInformation.PrimaryMonitorSize.Height
        Dim altura As Boolean
        Dim largura As Boolean

        If (mWidthTela = 800 And mHeightTela = 600) Then
            Exit Sub
        ElseIf mWidthTela >= 1024 Then
        Else
            Exit Sub
        End If

        If mWidthTela <= 1024 Then
            sizeFonteLocal = 8.25
        ElseIf mWidthTela > 1024 And mWidthTela < 1400 Then
            sizeFonteLocal = 10
        ElseIf mWidthTela >= 1400 Then
            sizeFonteLocal = 12
        End If
        ' Child controls that do not set their own Font inherit this size, so the grids' text
        ' follows the screen width as well.
        Me.Font = New Font(Me.Font.FontFamily, sizeFonteLocal)

        ' The handler is wired to Me, so sender is this form. ClientSize excludes the border and
        ' title bar.
        Dim sender2 As Form = CType(sender, Form)
        Dim w, h As Integer
        w = sender2.ClientSize.Width
        h = sender2.ClientSize.Height

        ' The panel stretches only once the client area passes 970 wide or 570 tall. Below that,
        ' the designer's panel size stays and only the line, label and buttons are repositioned.
        If w > 970 Then largura = True
        If h > 570 Then altura = True

        If largura Then
            pnlEstatistica.Width = w - 10
        End If
        If altura Then
            pnlEstatistica.Height = h - 5
        End If
        ' pnlLinha spans the panel with 20 pixels free on each side. For example, a panel width of
        ' 1190 gives an 1150-wide line.
        pnlLinha.Width = pnlEstatistica.Width - 20 - 20
        pnlLinha.Left = 20
        '==================================================
        lblBarra.Left = Convert.ToInt32((pnlLinha.Width - lblBarra.Width) / 2)
        ' The button panel keeps a 30-pixel right margin inside pnlEstatistica.
        pnlBtn.Left = pnlEstatistica.Width - pnlBtn.Width - 30
        ' Grids sit in four columns from left to right: dgvResultado, then dgvCriterioMais over
        ' dgvParImpar, then dgvMaisSairam, then dgvDuplaMais over dgvAme. Each Left is chained
        ' from the grid before it plus 5 pixels, so changing one width shifts everything to its
        ' right. A 1190-wide panel gives widths of 452, 286, 155 and 190. Each Redim call follows
        ' its width assignment because column widths are fractions of the current grid width.
        If largura Then
            dgvResultado.Width = Convert.ToInt32(0.38 * pnlEstatistica.Width)
            RedimGridResultado()
            dgvCriterioMais.Width = Convert.ToInt32(0.24 * pnlEstatistica.Width)
            dgvCriterioMais.Left = dgvResultado.Left + dgvResultado.Width + 5
            lblCriterio.Left = dgvCriterioMais.Left + Convert.ToInt32((dgvCriterioMais.Width - lblCriterio.Width) / 2)
            RedimGridCriterioMais()
            ' dgvParImpar and dgvAme copy the width and Left of the grid above them, and their
            ' labels are centered the same way.
            dgvParImpar.Width = dgvCriterioMais.Width
            dgvParImpar.Left = dgvCriterioMais.Left
            lblParImpar.Left = dgvParImpar.Left + Convert.ToInt32((dgvParImpar.Width - lblParImpar.Width) / 2)
            RedimGridParImpar()
            dgvMaisSairam.Width = Convert.ToInt32(0.13 * pnlEstatistica.Width)
            dgvMaisSairam.Left = dgvCriterioMais.Left + dgvCriterioMais.Width + 5
            lblMais.Left = dgvMaisSairam.Left + Convert.ToInt32((dgvMaisSairam.Width - lblMais.Width) / 2)
            RedimGridDezenasMais()
            dgvDuplaMais.Width = Convert.ToInt32(0.16 * pnlEstatistica.Width)
            dgvDuplaMais.Left = dgvMaisSairam.Left + dgvMaisSairam.Width + 5
            lblDupla.Left = dgvDuplaMais.Left + Convert.ToInt32((dgvDuplaMais.Width - lblDupla.Width) / 2)
            RedimGridDuplaMais()
            dgvAme.Width = dgvDuplaMais.Width
            dgvAme.Left = dgvDuplaMais.Left
            lblAme.Left = dgvAme.Left + Convert.ToInt32((dgvAme.Width - lblAme.Width) / 2)
            RedimGridAme()
        End If

        '============= ALTURA ==================
        If altura Then
            dgvResultado.Height = pnlEstatistica.Height - dgvResultado.Top - 20
            dgvMaisSairam.Height = dgvResultado.Height
            dgvCriterioMais.Height = Convert.ToInt32(dgvResultado.Height / 2)
            dgvDuplaMais.Height = Convert.ToInt32(dgvResultado.Height / 2)
            lblParImpar.Top = dgvCriterioMais.Top + dgvCriterioMais.Height + 3
            lblAme.Top = dgvDuplaMais.Top + dgvDuplaMais.Height + 3
            dgvAme.Top = lblAme.Top + lblAme.Height
            dgvParImpar.Top = lblParImpar.Top + lblParImpar.Height
            dgvAme.Height = pnlEstatistica.Height - dgvAme.Top - 20
            dgvParImpar.Height = pnlEstatistica.Height - dgvParImpar.Top - 20
        End If

        Exit Sub

    End Sub

    Private Sub frmEstatisticas_ResizeOLD(ByVal sender As Object, ByVal e As System.EventArgs)
        MaximumSize = SystemInformation.PrimaryMonitorSize
        Dim mWidthTela, mHeightTela As Double
        mWidthTela = SystemInformation.PrimaryMonitorSize.Width
        mHeightTela = SystemInformation.PrimaryMonitorSize.Height
        If (mWidthTela = 800 And mHeightTela = 600) Then
        End If
        If mWidthTela >= 1024 Then
        Else
            Exit Sub
        End If

        Dim sender2 As Form = CType(sender, Form)
        Dim w, h As Integer
        w = sender2.ClientSize.Width
        h = sender2.ClientSize.Height

        ConfigurarGridResultados()
        ConfigurarGridCriterioMais()
        ConfigurarGridDezenasMaisSairam()
        ConfigurarGridAME()
        ConfigurarGridParImpar()

        pnlEstatistica.Left = 20
        pnlEstatistica.Width = w - 40
        pnlLinha.Width = pnlEstatistica.Width - pnlLinha.Left - 10
        pnlEstatistica.Height = h - pnlEstatistica.Top - 20

        pnlBtn.Left = pnlEstatistica.Width - pnlBtn.Width

        dgvResultado.Width = Convert.ToInt32(pnlEstatistica.Width * 0.38)
        dgvCriterioMais.Width = Convert.ToInt32(pnlEstatistica.Width * 0.24)
        dgvMaisSairam.Width = Convert.ToInt32(pnlEstatistica.Width * 0.14)
        dgvAme.Width = Convert.ToInt32(pnlEstatistica.Width * 0.16)

        dgvResultado.Left = Convert.ToInt32(pnlEstatistica.Width * 0.01)
        dgvCriterioMais.Left = dgvResultado.Left + dgvResultado.Width + Convert.ToInt32(pnlEstatistica.Width * 0.01)
        dgvMaisSairam.Left = dgvCriterioMais.Left + dgvCriterioMais.Width + Convert.ToInt32(pnlEstatistica.Width * 0.01)
        dgvAme.Left = dgvMaisSairam.Left + dgvMaisSairam.Width + Convert.ToInt32(pnlEstatistica.Width * 0.01)

        lblAme.Left = dgvAme.Left
        lblCriterio.Left = dgvCriterioMais.Left
        lblMais.Left = dgvMaisSairam.Left

        dgvResultado.Font = New Font(dgvResultado.Font.FontFamily, 12)
        dgvCriterioMais.Font = New Font(dgvCriterioMais.Font.FontFamily, 12)
        dgvMaisSairam.Font = New Font(dgvMaisSairam.Font.FontFamily, 12)
        dgvAme.Font = New Font(dgvAme.Font.FontFamily, 12)
        dgvParImpar.Font = New Font(dgvParImpar.Font.FontFamily, 12)

        dgvResultado.Height = pnlEstatistica.Height - dgvResultado.Top - 10
        dgvCriterioMais.Height = dgvResultado.Height
        dgvMaisSairam.Height = dgvResultado.Height
        dgvAme.Height = dgvResultado.Height

        dgvCriterioMais.Height = Convert.ToInt32(dgvResultado.Height / 2)

        lblParImpar.Left = lblCriterio.Left + 10
        lblParImpar.Top = dgvCriterioMais.Top + dgvCriterioMais.Height + 5

        dgvParImpar.Top = lblParImpar.Top + lblParImpar.Height + 3
        dgvParImpar.Height = pnlEstatistica.Height - dgvParImpar.Top - 10

        dgvParImpar.Left = dgvCriterioMais.Left
        dgvParImpar.Width = dgvCriterioMais.Width
    End Sub

    ''' <summary>
    ''' Counts how often each number from 1 to 80 appears across every result line, not only the
    ''' selected range, and lists all 80 in dgvMaisSairam from most to least drawn.
    ''' </summary>
    Private Sub DezenasMaisSairam()

        ' Tally kept at index number-1, so only values from 1 to 80 fit.
        Dim arrDezNumVez(79) As Integer
        Dim Linha, Coluna As Integer
        Dim strNome As String = ""
        For Contador As Integer = 0 To arrResultado.Count - 1
            strNome = arrResultado.GetValue(Contador)
            '=========== Extrair o Número do Resultado início ============
            Dim strName As String = ""
            Dim strChar As String = ""
            Dim strDez As String = ""
            Dim arrDez() As String
            Dim iCont As Integer = 0
            For iCont = 0 To 3
                strChar = Trim(strNome.Substring(iCont, 1)) '=== Posição  0
                If strChar = "" Then Exit For
                strName &= strChar
            Next
            ' Eighteen characters are taken after the draw number, so each line needs at least
            ' that many there; only the first fourteen are parsed.
            strDez = strNome.Substring(iCont + 1, 18)
            '=========== Extrair o Número do Resultado Final  ============

            Try
                ' A bad two-digit field, or a number outside 1 to 80 that indexes past the tally,
                ' reaches the Catch. Its Exit For ends the whole loop, so later lines are not
                ' counted.
                Dim arrDez2(4) As Integer
                Dim tmpDez1, tmpDez2, tmpDez3, tmpDez4, tmpDez5, iAux As Integer
                '============ Parte das Dezenas
                tmpDez1 = Integer.Parse(strDez.Substring(0, 2))
                arrDez2(0) = tmpDez1
                tmpDez2 = Integer.Parse(strDez.Substring(3, 2))
                arrDez2(1) = tmpDez2
                tmpDez3 = Integer.Parse(strDez.Substring(6, 2))
                arrDez2(2) = tmpDez3
                tmpDez4 = Integer.Parse(strDez.Substring(9, 2))
                arrDez2(3) = tmpDez4
                tmpDez5 = Integer.Parse(strDez.Substring(12, 2))
                arrDez2(4) = tmpDez5

                For iCont = 0 To 4
                    iAux = arrDez2.GetValue(iCont)
                    Dim iNumVes As Integer = arrDezNumVez.GetValue(iAux - 1)
                    iNumVes += 1
                    arrDezNumVez.SetValue(iNumVes, iAux - 1)
                Next
            Catch ex As Exception
                Exit For
            End Try
        Next

        ' The raw per-number counts are copied into arrNumVezesDezSaiu before the keyed sort below
        ' reorders arrDezNumVez in place. After that sort, arrDezNumVez no longer lines up with
        ' the numbers.
        For cont As Integer = 0 To arrDezNumVez.Length - 1
            Dim num As String = arrDezNumVez.GetValue(cont)
            arrNumVezesDezSaiu.SetValue(num, cont)
        Next

        ' Seeding 0..79 lets Array.Sort carry each zero-based number along with its count.
        Dim cont2 As Integer = 0
        For cont2 = 0 To 79
            arrDezMaisSairam(cont2) = cont2
        Next

        ' Sorts ascending by count, with arrDezMaisSairam as the items array. Array.Sort is not
        ' stable, so numbers with equal counts may come out in any order.
        Array.Sort(arrDezNumVez, arrDezMaisSairam)

        ' Walking from the top index down adds grid rows from the highest count, while
        ' arrDezMaisSairamSort keeps the ascending position. The first pass, at index 79, stores
        ' the highest count in strNumVezesDezMaisSaiu. If 42 came out 31 times, more than any
        ' other number, row 0 reads 42 and 31 and slot 79 holds "42".
        For Contador As Integer = arrDezNumVez.Length - 1 To 0 Step -1
            Dim idez As Integer = arrDezMaisSairam.GetValue(Contador)
            dgvMaisSairam.Rows.Add(idez + 1, arrDezNumVez.GetValue(Contador))
            Dim strDez As String = Format(idez + 1, "0#")
            arrDezMaisSairamSort.SetValue(strDez, Contador)
            If Contador = arrDezNumVez.Length - 1 Then
                strNumVezesDezMaisSaiu = arrDezNumVez.GetValue(Contador)
            End If
        Next

        ' Rows are shaded in three bands of 27, 26 and 27, the same split EstatisticaAME uses. The
        ' row indices assume exactly 80 rows, so the grid must be empty beforehand, as Load and
        ' btnRefazer's Rows.Clear leave it.
        For cont As Integer = 0 To 26
            dgvMaisSairam.Rows(cont).DefaultCellStyle.BackColor = Color.Azure
        Next

        For cont As Integer = 27 To 52
            dgvMaisSairam.Rows(cont).DefaultCellStyle.BackColor = Color.Beige
        Next
        For cont As Integer = 53 To 79
            dgvMaisSairam.Rows(cont).DefaultCellStyle.BackColor = Color.LavenderBlush
        Next

    End Sub

    ''' <summary>
    ''' Classifies each draw in the selected range by how many of its five numbers fall in each
    ''' frequency band, then lists the counts of every class that occurred. It must run after
    ''' DezenasMaisSairam has filled arrDezMaisSairamSort.
    ''' </summary>
    Private Sub EstatisticaAME()

        Dim cont, cont2 As Integer
        Dim iA(25) As String
        Dim iM(26) As String
        Dim iE(26) As String

        Dim iDezenaConta As Integer
        Dim Ame(5, 5, 5) As Integer '=== A-M-E longo período
        ' The ascending list is split three ways: indices 0–26 (the 27 least drawn) go to iM,
        ' 27–52 (26 numbers) to iA, and 53–79 (the 27 most drawn) to iE. Each band is re-based to
        ' start at 0.
        For iCont As Integer = arrDezMaisSairamSort.Length - 1 To 0 Step -1
            Dim strDezena As String = arrDezMaisSairamSort.GetValue(iCont)
            iDezenaConta = CInt(strDezena)
            If iCont <= 26 Then
                iM.SetValue(strDezena, iCont)
            ElseIf iCont > 26 And iCont <= 52 Then
                iA.SetValue(strDezena, iCont - 27)
            ElseIf iCont > 52 And iCont <= 79 Then
                iE.SetValue(strDezena, iCont - 53)
            End If
        Next
        '================== a partir de [ sorteio inicial  a final ]
        For cont = intSeqInicial - 1 To intSeqFinal - 1
            Dim strL As String = ""
            Dim strChar As String = ""
            Dim strName As String = ""
            Dim iLin, iCol, iCont As Integer
            ' Draw number n is read from index n-1 of arrResultado, so intSeqInicial and
            ' intSeqFinal act as 1-based positions.
            Dim dezena As String = arrResultado.GetValue(cont)
            '=========== Extrair o Número do Resultado matriz A,M,E início ============

            For iCont = 0 To 3
                strChar = Trim(dezena.Substring(iCont, 1)) '=== Posição  0
                If strChar = "" Then Exit For
                strName &= strChar
            Next
            ' Fifteen characters after the number field hold five two-digit numbers at offsets 0,
            ' 3, 6, 9 and 12.
            strL = dezena.Substring(iCont + 1, 15)

            Dim achei As Boolean = False
            iLin = 0
            iCol = 0
            Dim iMCol As Integer = 0
            ' Each number is looked up in iE, then iA, then iM. The first hit bumps iLin, iCol or
            ' iMCol and moves on to the next number. The three bands together hold all 80 numbers
            ' as zero-padded strings, so a padded number in range lands in exactly one band and
            ' the three counts add up to 5.
            For cont2 = 0 To 12 Step 3
                Dim dez As String = strL.Substring(cont2, 2)
                For cont3 As Integer = 0 To 26
                    If dez = iE.GetValue(cont3) Then
                        iLin += 1
                        achei = True
                        Exit For
                    End If
                Next
                If achei Then
                    achei = False
                    Continue For
                End If
                For cont3 As Integer = 27 To 52
                    If dez = iA.GetValue(cont3 - 27) Then
                        iCol += 1
                        achei = True
                        Exit For
                    End If
                Next
                If achei Then
                    achei = False
                    Continue For
                End If
                For cont3 As Integer = 53 To 79
                    If dez = iM.GetValue(cont3 - 53) Then
                        iMCol += 1
                        Exit For
                    End If
                Next
                achei = False
            Next

            ' Each count stays within 0 to 5, which is why Ame is 6 by 6 by 6. A draw with two
            ' numbers in iE, two in iA and one in iM increments Ame(2, 2, 1).
            Dim num As Integer = Ame.GetValue(iLin, iCol, iMCol)
            num += 1
            Ame.SetValue(num, iLin, iCol, iMCol)
        Next

        Dim linha As Integer
        Dim coluna As Integer
        Dim strProf As String = ""
        For linha = 0 To 5
            For coluna = 0 To 5
                For prof As Integer = 0 To 5
                    ' Labels give the iE count, the iA count and the iM count, in that order, for
                    ' example "2-2-1".
                    strProf = CType(linha, String) & "-" & CType(coluna, String) & "-" & CType(prof, String)
                    ' Combinations never seen are left out, and the rows are then sorted by count,
                    ' highest first.
                    If Ame(linha, coluna, prof) = 0 Then
                    Else
                        dgvAme.Rows.Add(strProf, Ame(linha, coluna, prof))
                    End If
                Next
            Next
        Next
        dgvAme.Sort(dgvAme.Columns.Item(1), System.ComponentModel.ListSortDirection.Descending)
    End Sub

    ''' <summary>
    ''' Builds one dgvResultado row per result line over all of arrResultado, and on the way feeds
    ''' arrParImpar and arrCriterio. Parse errors here are not caught, so a malformed line raises
    ''' out to the caller.
    ''' </summary>
    Private Sub MostrarResultados()
        Dim iArrTam As Integer = arrResultado.Length
        Dim strName As String = ""

        For Contador As Integer = 0 To arrResultado.Length - 1
            strName = arrResultado.GetValue(Contador)
            '=========== Extrair o Número do Resultado início ============
            Dim strnome As String = ""
            Dim strchar As String = ""
            Dim iCont As Integer = 0
            For iCont = 0 To 3
                strchar = Trim(strName.Substring(iCont, 1))
                If strchar = "" Then Exit For
                strnome &= strchar
            Next

            ' The numbers occupy the 15 characters after the number field, and the ten-character
            ' date starts right after them.
            Dim strDez As String = strName.Substring(iCont + 1, 15)

            '=========== Extrair os 5 Números do Resultado  ============
            Dim Dez1, Dez2, Dez3, Dez4, Dez5 As Integer
            Dim arrInt(4) As Integer
            Dim arrDez() As String
            Dez1 = Integer.Parse(strDez.Substring(0, 2))
            Dez2 = Integer.Parse(strDez.Substring(3, 2))
            Dez3 = Integer.Parse(strDez.Substring(6, 2))
            Dez4 = Integer.Parse(strDez.Substring(9, 2))
            Dez5 = Integer.Parse(strDez.Substring(12, 2))
            arrInt(0) = Dez1
            arrInt(1) = Dez2
            arrInt(2) = Dez3
            arrInt(3) = Dez4
            arrInt(4) = Dez5
            ' The sort matters twice: the grid shows the numbers in ascending order, and
            ' CriterioDeAcertoDoResultado relies on equal tens digits sitting next to each other.
            Array.Sort(arrInt)
            ObterParImparDoResultado(arrInt)
            Dim strDez1, strDez2, strDez3, strDez4, strDez5 As String
            strDez1 = Format(CInt(arrInt.GetValue(0)), "0#")
            strDez2 = Format(CInt(arrInt.GetValue(1)), "0#")
            strDez3 = Format(CInt(arrInt.GetValue(2)), "0#")
            strDez4 = Format(CInt(arrInt.GetValue(3)), "0#")
            strDez5 = Format(CInt(arrInt.GetValue(4)), "0#")
            strDez = strDez1 & " " & strDez2 & " " & strDez3 & " " & strDez4 & " " & strDez5

            '=========== Extrair a data do Resultado  ============
            Dim strOutDez As String = strName.Substring(iCont + 16, 10)

            '============= Parte do Critério de Acertos

            Dim arrCriterio1 As Array = CriterioDeAcertoDoResultado(strDez)
            ' The row holds the draw number, date, sorted numbers, then the line and column sizes
            ' from CriterioDeAcertoDoResultado, which has already incremented arrCriterio.
            Dim linha, coluna As String
            linha = ""
            coluna = ""
            linha = arrCriterio1.GetValue(0)
            coluna = arrCriterio1.GetValue(1)
            dgvResultado.Rows.Add(strnome, strOutDez, strDez, linha, coluna)
        Next
    End Sub

    Private Sub PorLinhaPorColuna()
        Dim arrTmp As Integer() = New Integer(59) {}
        Dim iLin, iCol As Integer
        Dim MaiorLin, MaiorCol As Integer
        Dim cont, cont2 As Integer

        Dim strDez1, strDez2, strDez3, strDez4, strDez5, strDez6 As String
        Dim strCol1, strCol2, strCol3, strCol4, strCol5 As String
        Dim strNomeJogada As String = ""
        Dim iContJogada As Integer = intSeqInicial

        For iContJogada = intSeqInicial - 1 To intSeqFinal - 1
            strNomeJogada = arrResultado.GetValue(iContJogada)
            '=========== Extrair o Número do Resultado início ============
            Dim strName As String = ""
            Dim strChar As String = ""
            Dim iCont As Integer = 0
            Dim strA As String = ""
            For iCont = 0 To 3
                strChar = Trim(strNomeJogada.Substring(iCont, 1)) '=== Posição  0
                If strChar = "" Then Exit For
                strName &= strChar
            Next
            strA = strNomeJogada.Substring(iCont + 1, 18)
            '=========== Extrair os Números do Resultado  ============

            strDez1 = CStr(strA.Substring(15, 1))
            strDez2 = CStr(strA.Substring(12, 1))
            strDez3 = CStr(strA.Substring(9, 1))
            strDez4 = CStr(strA.Substring(6, 1))
            strDez5 = CStr(strA.Substring(3, 1))
            strDez6 = CStr(strA.Substring(0, 1))
            '============ Parte das Linhas
            iLin = 0
            MaiorLin = 0
            iCol = 0
            MaiorCol = 0
            cont = 0
            Do While cont = 0
                If strDez1 = strDez2 Then iLin += 1
                If strDez1 = strDez3 Then iLin += 1
                If strDez1 = strDez4 Then iLin += 1
                If strDez1 = strDez5 Then iLin += 1
                If strDez1 = strDez6 Then iLin += 1
                If iLin >= 3 Then Exit Do
                MaiorLin = iLin
                iLin = 0
                If strDez2 = strDez1 Then
                Else
                    If strDez2 = strDez3 Then iLin += 1
                    If strDez2 = strDez4 Then iLin += 1
                    If strDez2 = strDez5 Then iLin += 1
                    If strDez2 = strDez6 Then iLin += 1
                End If
                If iLin >= 3 Then Exit Do
                If iLin > MaiorLin Then MaiorLin = iLin
                iLin = 0
                If strDez3 = strDez2 Or strDez3 = strDez1 Then
                Else
                    If strDez3 = strDez4 Then iLin += 1
                    If strDez3 = strDez5 Then iLin += 1
                    If strDez3 = strDez6 Then iLin += 1
                End If
                If iLin >= 3 Then Exit Do
                If iLin > MaiorLin Then MaiorLin = iLin
                iLin = 0
                If strDez4 = strDez3 Or strDez4 = strDez2 Or strDez4 = strDez1 Then
                Else
                    If strDez4 = strDez5 Then iLin += 1
                    If strDez4 = strDez6 Then iLin += 1
                End If
                If iLin > MaiorLin Then MaiorLin = iLin
                iLin = 0
                If strDez5 = strDez4 Or strDez5 = strDez3 Or strDez5 = strDez2 Or strDez5 = strDez1 Then
                Else
                    If strDez5 = strDez6 Then iLin += 1
                End If
                If iLin > MaiorLin Then MaiorLin = iLin
                iLin = MaiorLin
                Exit Do
            Loop

            '============= Parte das Colunas
            strCol1 = strA.Substring(16, 1)
            strCol2 = strA.Substring(13, 1)
            strCol3 = strA.Substring(10, 1)
            strCol4 = strA.Substring(7, 1)
            strCol5 = strA.Substring(4, 1)
            Dim strCol6 As String = strA.Substring(1, 1)

            cont2 = 0
            Do While cont2 = 0
                If strCol1 = strCol2 Then iCol += 1
                If strCol1 = strCol3 Then iCol += 1
                If strCol1 = strCol4 Then iCol += 1
                If strCol1 = strCol5 Then iCol += 1
                If strCol1 = strCol6 Then iCol += 1
                If iCol >= 3 Then Exit Do
                MaiorCol = iCol
                iCol = 0
                If strCol2 = strCol1 Then
                Else
                    If strCol2 = strCol3 Then iCol += 1
                    If strCol2 = strCol4 Then iCol += 1
                    If strCol2 = strCol5 Then iCol += 1
                    If strCol2 = strCol6 Then iCol += 1
                End If
                If iCol >= 3 Then Exit Do
                If iCol > MaiorCol Then MaiorCol = iCol
                iCol = 0
                If strCol3 = strCol2 Or strCol3 = strCol1 Then
                Else
                    If strCol3 = strCol4 Then iCol += 1
                    If strCol3 = strCol5 Then iCol += 1
                    If strCol3 = strCol6 Then iCol += 1
                End If
                If iCol >= 3 Then Exit Do
                If iCol > MaiorCol Then MaiorCol = iCol
                iCol = 0
                If strCol4 = strCol3 Or strCol4 = strCol2 Or strCol4 = strCol1 Then
                Else
                    If strCol4 = strCol5 Then iCol += 1
                    If strCol4 = strCol6 Then iCol += 1
                End If
                If iCol > MaiorCol Then MaiorCol = iCol
                iCol = 0
                If strCol5 = strCol4 Or strCol5 = strCol3 Or strCol5 = strCol2 Or strCol5 = strCol1 Then
                Else
                    If strCol5 = strCol6 Then iCol += 1
                End If
                If iCol > MaiorCol Then MaiorCol = iCol
                iCol = MaiorCol
                Exit Do
            Loop

            Dim iNumVez As Integer = arrCriterio.GetValue(iLin, iCol)
            iNumVez += 1
            arrCriterio.SetValue(iNumVez, iLin, iCol)

            dgvAme.Rows.Add(strName, iLin + 1, iCol + 1)
        Next
        For iLin = 0 To 5
            For iCol = 0 To 5
                Dim meuStr As String = (iLin + 1) & "'" & (iCol + 1)

                dgvCriterioMais.Rows.Add(meuStr, arrCriterio.GetValue(iLin, iCol))

            Next
        Next
    End Sub

    ''' <summary>
    ''' Expects five ascending two-digit numbers as "dd dd dd dd dd". It returns, as strings, the
    ''' size of the largest group sharing a tens digit (line) and of the largest group sharing a
    ''' units digit (column), each from 1 to 5. It also increments arrCriterio at those two sizes
    ''' minus one.
    ''' </summary>
    Private Function CriterioDeAcertoDoResultado(ByVal Dezenas As String) As Array
        Dim arrResult() As String
        Dim strDez1 As String
        Dim strDez21, strDez22, strDez23, strDez24, strDez25 As String
        Dim iLin, iCol, iMax1, iMax2 As Integer
        Dim cont As Integer
        strDez1 = Dezenas
        '============ Parte das Linhas
        strDez21 = Dezenas.Substring(12, 1)
        strDez22 = Dezenas.Substring(9, 1)
        strDez23 = Dezenas.Substring(6, 1)
        strDez24 = Dezenas.Substring(3, 1)
        strDez25 = Dezenas.Substring(0, 1)
        iLin = 0
        iMax1 = 0
        iCol = 0
        iMax2 = 0
        cont = 0
        ' Each block counts how many later digits equal the current one, skipping a digit already
        ' counted with an earlier equal one. The largest count is kept, and a count of 3 or more
        ' exits early because no other group can then be bigger. iLin from the first block carries
        ' into the second instead of being reset. With sorted input that carried value is zero
        ' whenever the second block counts anything, since a tens digit unequal to its neighbour
        ' cannot recur further down.
        Do While cont = 0
            If strDez21 = strDez22 Then iLin += 1
            If strDez21 = strDez23 Then iLin += 1
            If strDez21 = strDez24 Then iLin += 1
            If strDez21 = strDez25 Then iLin += 1
            If iCol >= 3 Then Exit Do
            iMax2 = iCol
            iCol = 0
            If strDez22 = strDez21 Then
            Else
                If strDez22 = strDez23 Then iLin += 1
                If strDez22 = strDez24 Then iLin += 1
                If strDez22 = strDez25 Then iLin += 1
            End If
            If iLin >= 3 Then Exit Do
            If iLin > iMax1 Then iMax1 = iLin
            iLin = 0
            If strDez23 = strDez22 Or strDez23 = strDez21 Then
            Else
                If strDez23 = strDez24 Then iLin += 1
                If strDez23 = strDez25 Then iLin += 1
            End If
            If iLin > iMax1 Then iMax1 = iLin
            iLin = 0
            If strDez24 = strDez23 Or strDez24 = strDez22 Or strDez24 = strDez21 Then
            Else
                If strDez24 = strDez25 Then iLin += 1
            End If
            If iLin > iMax1 Then iMax1 = iLin
            iLin = iMax1
            Exit Do
        Loop

        '============= Parte das Colunas
        strDez21 = Dezenas.Substring(13, 1)
        strDez22 = Dezenas.Substring(10, 1)
        strDez23 = Dezenas.Substring(7, 1)
        strDez24 = Dezenas.Substring(4, 1)
        strDez25 = Dezenas.Substring(1, 1)
        cont = 0
        Do While cont = 0
            If strDez21 = strDez22 Then iCol += 1
            If strDez21 = strDez23 Then iCol += 1
            If strDez21 = strDez24 Then iCol += 1
            If strDez21 = strDez25 Then iCol += 1
            If iCol >= 3 Then Exit Do
            iMax2 = iCol
            iCol = 0
            If strDez22 = strDez21 Then
            Else
                If strDez22 = strDez23 Then iCol += 1
                If strDez22 = strDez24 Then iCol += 1
                If strDez22 = strDez25 Then iCol += 1
            End If
            If iCol >= 3 Then Exit Do
            If iCol > iMax2 Then iMax2 = iCol
            iCol = 0
            If strDez23 = strDez22 Or strDez23 = strDez21 Then
            Else
                If strDez23 = strDez24 Then iCol += 1
                If strDez23 = strDez25 Then iCol += 1
            End If
            If iCol > iMax2 Then iMax2 = iCol
            iCol = 0
            If strDez24 = strDez23 Or strDez24 = strDez22 Or strDez24 = strDez21 Then
            Else
                If strDez24 = strDez25 Then iCol += 1
            End If
            If iCol > iMax2 Then iMax2 = iCol
            iCol = iMax2
            Exit Do
        Loop
        ' For "03 07 15 18 42" the tens digits 0, 0, 1, 1, 4 give a largest group of two, and the
        ' units digits 3, 7, 5, 8, 2 are all different. So arrCriterio(1, 0) goes up and the
        ' result is {"2", "1"}.
        Dim iNumVez As Integer = arrCriterio.GetValue(iLin, iCol)
        iNumVez += 1
        arrCriterio.SetValue(iNumVez, iLin, iCol)
        Dim arrR1(1) As String
        arrR1.SetValue(CStr(iLin + 1), 0)
        arrR1.SetValue(CStr(iCol + 1), 1)
        Return arrR1
    End Function

    ''' <summary>
    ''' Turns the 5 by 5 arrCriterio counts into dgvCriterioMais rows, each with its share of the
    ''' total, sorted by count highest first.
    ''' </summary>
    Private Sub CriteriosMaisSairam()
        ' iTot sums the whole 5 by 5 block, which is one per line that CriterioDeAcertoDoResultado
        ' has processed since arrCriterio was last cleared.
        Dim iTot As Integer = 0
        For iLin As Integer = 0 To 4
            For iCol As Integer = 0 To 4
                iTot += Convert.ToInt32(arrCriterio.GetValue(iLin, iCol))
            Next
        Next

        For iLin As Integer = 0 To 4
            For iCol As Integer = 0 To 4
                Dim strAdiuvante As String = ""
                strAdiuvante = CStr(iLin + 1) & "/ " & CStr(iCol + 1) & "/"
                Dim iVez As Integer = arrCriterio.GetValue(iLin, iCol)
                ' Zero cells are listed only when the two sizes add up to 7 or less; for example,
                ' an empty "3/ 5/" (sum 8) gives no row. Their percentage is zero divided by iTot,
                ' printed without the factor of 100 since the result is zero in any case.
                If iVez = 0 Then
                    If (iLin + 1) + (iCol + 1) > 7 Then Continue For
                    Dim daVez As Double = Convert.ToInt32(arrCriterio.GetValue(iLin, iCol)) / iTot
                    Dim arrDa As String = Format(daVez, "#0.0")
                    dgvCriterioMais.Rows.Add(strAdiuvante, arrCriterio.GetValue(iLin, iCol), arrDa)
                Else
                    ' For example, 30 of 120 gives 0.25, then 25, shown as "25.0".
                    Dim daVez As Double = Convert.ToInt32(arrCriterio.GetValue(iLin, iCol)) / iTot
                    daVez *= 100
                    Dim strDa As String = Format(daVez, "#0.0")
                    dgvCriterioMais.Rows.Add(strAdiuvante, arrCriterio.GetValue(iLin, iCol), strDa)
                End If
            Next
        Next
        dgvCriterioMais.Sort(dgvCriterioMais.Columns.Item(1), System.ComponentModel.ListSortDirection.Descending)

    End Sub


    ''' <summary>
    ''' Splits the numbers into even and odd counts and increments arrParImpar(evens, odds). With
    ''' five numbers only cells whose indices sum to 5 grow; 05 17 33 48 71 has one even number and
    ''' adds to (1, 4). Always returns True.
    ''' </summary>
    Private Function ObterParImparDoResultado(ByVal arrDez As Array) As Boolean
        Dim iPar, iImpar, iNum As Integer
        iPar = 0
        iImpar = 0
        For index As Integer = 0 To arrDez.Length - 1
            Dim iDez As Integer = Convert.ToInt32(arrDez.GetValue(index))
            Dim zero As Integer = iDez Mod 2
            If zero = 0 Then
                iPar += 1
            Else
                iImpar += 1
            End If
        Next

        iNum = CType(arrParImpar.GetValue(iPar, iImpar), Integer)
        iNum += 1
        arrParImpar.SetValue(iNum, iPar, iImpar)
        Return True

    End Function

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub btnRefazer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefazer.Click
        Dim iSeqInicial, iSeqFinal As Integer
        ' CType on the mask text raises if a box is empty or not numeric, and nothing here catches
        ' it.
        iSeqInicial = CType(mskInicial.Text, Integer)
        iSeqFinal = CType(mskFinal.Text, Integer)
        ' The final draw must be strictly greater than the initial one, so a range from 10 to 10
        ' is refused.
        If iSeqFinal - iSeqInicial <= 0 Then
            MsgBox("Sorteio Final deve ser MAIOR que Inicial." & vbCrLf & "Escolha novos valores.", MsgBoxStyle.Information, "Números incorretos...")
            Exit Sub
        End If
        ' Resetting intSeqInicial and intSeqFinal to the first and last result numbers makes the
        ' bounds check compare against the whole result set, not the previous selection.
        ObterSeqInicialFinal()
        If iSeqInicial < intSeqInicial Or iSeqFinal > intSeqFinal Then
            MsgBox("Sorteios Inicial e Final fora dos Resultados disponíveis." & vbCrLf & "Escolha novos valores.", MsgBoxStyle.Information, "Números incorretos...")
            Exit Sub
        End If
        ' Only these four grids are cleared. dgvParImpar and dgvDuplaMais keep their Load contents
        ' and are not rebuilt here.
        dgvAme.Rows.Clear()
        dgvCriterioMais.Rows.Clear()
        dgvMaisSairam.Rows.Clear()
        dgvResultado.Rows.Clear()

        ' Only the first 60 of the 80 slots are cleared here; DezenasMaisSairam writes all 80
        ' again before anything reads them.
        Array.Clear(arrDezMaisSairam, 0, 60)
        Array.Clear(arrDezMaisSairamSort, 0, 60)
        Array.Clear(arrCriterio, 0, arrCriterio.Length)

        ' Of the steps below, only EstatisticaAME reads this range; MostrarResultados and
        ' DezenasMaisSairam still walk all of arrResultado.
        intSeqInicial = iSeqInicial
        intSeqFinal = iSeqFinal
        MostrarResultados()

        DezenasMaisSairam()

        EstatisticaAME()

        CriteriosMaisSairam()

    End Sub

    ''' <summary>
    ''' Reads the draw number (the non-blank run within the first four characters) of the first and
    ''' last result lines into intSeqInicial and intSeqFinal. arrResultado must hold at least one
    ''' line, and CType raises if the number field is blank.
    ''' </summary>
    Private Sub ObterSeqInicialFinal()
        Dim strResultado As String = ""
        For iCont As Integer = 0 To 1
            If iCont = 0 Then
                strResultado = arrResultado.GetValue(0)
            Else
                strResultado = arrResultado.GetValue(arrResultado.Length - 1)
            End If
            '=========== Extrair o Número do Resultado início ============
            Dim strName As String = ""
            Dim strChar As String = ""
            Dim iCont2 As Integer = 0
            For iCont2 = 0 To 3
                strChar = Trim(strResultado.Substring(iCont2, 1)) '=== Posição  0
                If strChar = "" Then Exit For
                strName &= strChar
            Next

            If iCont = 0 Then
                intSeqInicial = CType(strName, Integer)
            Else
                intSeqFinal = CType(strName, Integer)
            End If
        Next
    End Sub

    Private Sub btnAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Help.ShowHelp(Me.Label2, "megamax.chm")
    End Sub

    Private Sub dgvAme_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAme.CellContentClick

    End Sub

    Private Sub ConfigurarGridCriterioMais()
        ' Setting ColumnCount creates plain text columns, which the Redim methods and Rows.Add
        ' calls then address by position: here the label, the count and the percentage.
        Me.dgvCriterioMais.ColumnCount = 3

        With Me.dgvCriterioMais.ColumnHeadersDefaultCellStyle
            .BackColor = Color.DarkBlue
            .ForeColor = Color.White
            .Font = New Font(dgvMaisSairam.Font, FontStyle.Bold)
        End With

        With Me.dgvCriterioMais
            .Name = "dgvCriterioMais"
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .RowHeadersVisible = False
            .Columns(0).Name = "/Linha /Coluna"
            .Columns(1).Name = "Núm.de vêzes"
            .Columns(2).Name = "% do Total"
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Select the entire row.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Only one row can be selected at a time.
            .MultiSelect = False
            .Dock = DockStyle.None
        End With
    End Sub

    Private Sub ConfigurarGridAME()
        ' Two columns: the band-count label built by EstatisticaAME and how many draws had it.
        Me.dgvAme.ColumnCount = 2

        With Me.dgvAme.ColumnHeadersDefaultCellStyle
            .BackColor = Color.DarkBlue
            .ForeColor = Color.White
            .Font = New Font(dgvAme.Font, FontStyle.Bold)
        End With

        With Me.dgvAme
            .Name = "dgvAme"
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .RowHeadersVisible = False
            .Columns(0).Name = "A-M-E"
            .Columns(1).Name = "Núm.de vêzes"
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Select the entire row.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Only one row can be selected at a time.
            .MultiSelect = False
            .Dock = DockStyle.None
        End With
    End Sub

    Private Sub ConfigurarGridDezenasMaisSairam()
        ' Two columns: the number and how many times it was drawn, filled by DezenasMaisSairam.
        Me.dgvMaisSairam.ColumnCount = 2

        With Me.dgvMaisSairam.ColumnHeadersDefaultCellStyle
            .BackColor = Color.DarkBlue
            .ForeColor = Color.White
            .Font = New Font(dgvMaisSairam.Font, FontStyle.Bold)
        End With

        With Me.dgvMaisSairam
            .Name = "dgvEstatisticas"
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .RowHeadersVisible = False
            .Columns(0).Name = "Dezena"
            .Columns(1).Name = "Núm.de vêzes"
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Select the entire row.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Only one row can be selected at a time.
            .MultiSelect = False
            .Dock = DockStyle.None
        End With
    End Sub

    Private Sub ConfigurarGridResultados()
        ' Five columns, filled by MostrarResultados with the draw number, date, sorted numbers,
        ' line size and column size.
        Me.dgvResultado.ColumnCount = 5

        With Me.dgvResultado.ColumnHeadersDefaultCellStyle
            .BackColor = Color.DarkBlue
            .ForeColor = Color.White
            .Font = New Font(dgvResultado.Font, FontStyle.Bold)
        End With

        With Me.dgvResultado
            .RowHeadersVisible = False
            .Columns(3).Name = "/Linha"
            .Columns(4).Name = "/Coluna"
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Select the entire row.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Only one row can be selected at a time.
            .MultiSelect = False
            ' Programmatic sort mode means clicking a header does not reorder the rows; only code
            ' can sort this grid.
            .Columns(0).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(1).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(2).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(3).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(4).SortMode = DataGridViewColumnSortMode.Programmatic

        End With
    End Sub

    Private Sub ConfigurarGridParImpar()
        ' Four columns: the even count, the odd count, the number of draws with that split, and
        ' its percentage.
        Me.dgvParImpar.ColumnCount = 4

        With Me.dgvParImpar.ColumnHeadersDefaultCellStyle
            .BackColor = Color.DarkBlue
            .ForeColor = Color.White
            .Font = New Font(dgvParImpar.Font, FontStyle.Bold)
        End With

        With Me.dgvParImpar
            .Name = "dgvParImpar"
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .RowHeadersVisible = False
            .Columns(0).Name = "Par"
            .Columns(1).Name = "Ímpar"
            .Columns(2).Name = "Núm.de vêzes"
            .Columns(3).Name = "% do Total"
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Select the entire row.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Only one row can be selected at a time.
            .MultiSelect = False
            .Dock = DockStyle.None
        End With
    End Sub

    Private Sub ConfigurarGridDuplaMais()
        ' Two columns: the pair label, smaller number first, and how many draws contained that
        ' pair.
        Me.dgvDuplaMais.ColumnCount = 2

        With Me.dgvDuplaMais.ColumnHeadersDefaultCellStyle
            .BackColor = Color.DarkBlue
            .ForeColor = Color.White
            .Font = New Font(dgvDuplaMais.Font, FontStyle.Bold)
        End With

        With Me.dgvDuplaMais
            .Name = "dgvDupla"
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .RowHeadersVisible = False
            .Columns(0).Name = "Duplas"
            .Columns(1).Name = "Núm.de vêzes"
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Select the entire row.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Only one row can be selected at a time.
            .MultiSelect = False
            .Dock = DockStyle.None
        End With
    End Sub

    Private Sub btnSobre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSobre.Click
        Help.ShowHelp(Me, "ajuda/quinaEstatistica.chm")
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlBtn.Paint

    End Sub

    ''' <summary>
    ''' Rows are listed only for nonzero cells, with i as the even count and j as the odd count. The
    ''' share is taken over all lines in arrResultado, so 50 of 400 draws gives "12.5".
    ''' </summary>
    Private Sub PreencherGridParImpar()
        For i As Integer = 0 To 5
            For j As Integer = 0 To 5
                Dim iNum As Integer = Convert.ToInt32(arrParImpar.GetValue(i, j))
                If iNum = 0 Then
                Else
                    '================================
                    ' Obter a Porcentagem de cada critério
                    '================================
                    Dim inum1 As Integer = arrResultado.Length
                    Dim daiNum As Double = iNum / inum1
                    daiNum = 100 * daiNum
                    Dim daArr As String = Format(daiNum, "#0.0")
                    Dim strNum As String = Convert.ToString(iNum)
                    dgvParImpar.Rows.Add(Convert.ToString(i), Convert.ToString(j), strNum, daArr)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Counts the ten pairs of a five-number draw. After sorting, indexZero walks positions 0 to 3
    ''' and indexUm every later position, so each pair is stored as [smaller-1, larger-1]; the loop
    ''' variables only set how many passes run. For 05 17 33 48 71 the first pass adds (5,17),
    ''' (5,33), (5,48) and (5,71), and the last pass adds (48,71). The array must hold exactly five
    ''' numbers, each from 1 to 80.
    ''' </summary>
    Private Sub AddDuplaMaisSairam(ByVal arrIntR As Array)
        Array.Sort(arrIntR)
        indexZero = 0
        Dim iUltimo As Integer = 3
        For iDez As Integer = indexZero To iUltimo
            Dim iDez1 As Integer = Convert.ToInt32(arrIntR.GetValue(indexZero))
            indexUm = indexZero + 1
            For iDez2 As Integer = indexUm To iUltimo + 1
                Dim iDez0 As Integer = Convert.ToInt32(arrIntR.GetValue(indexUm))
                Dim iNumVezes As Integer = Convert.ToInt32(arrDuplaMais.GetValue(iDez1 - 1, iDez0 - 1))
                iNumVezes += 1
                arrDuplaMais.SetValue(iNumVezes, iDez1 - 1, iDez0 - 1)
                indexUm += 1
            Next
            indexZero += 1
        Next
    End Sub

    Private Sub MostrarDuplaMaisSairam()
        ' linhaColuna holds each cell's flat index so it can follow the counts through the sort.
        Dim linhaColuna(6399) As Integer
        For i As Integer = 0 To 6399
            linhaColuna(i) = i
        Next
        Dim mLinha, mColuna As Integer 'array2D 80x80
        Dim mArr1D(6399) As Integer 'Array1D 6400

        For iLin As Integer = 0 To 79
            For iCol As Integer = 0 To 79
                ' Row-major flattening: cell (15, 34) becomes 15*80+34 = 1234.
                Dim ih As Integer = iLin * 80 + iCol
                Dim icont As Integer = Convert.ToInt32(arrDuplaMais.GetValue(iLin, iCol))
                mArr1D.SetValue(icont, ih)
            Next
        Next

        Dim mReverse As New myReverserClass
        ' The counts are the keys and the flat indices the items, so rows are emitted in whatever
        ' order the myReverserClass comparer gives to the counts.
        Array.Sort(mArr1D, linhaColuna, mReverse)

        For i As Integer = 0 To linhaColuna.Length - 1
            Dim ih As Integer = Convert.ToInt32(linhaColuna.GetValue(i))
            Dim linha, coluna As Integer
            If ih < 80 Then
                linha = 0
                coluna = ih
            Else
                linha = ih \ 80
                coluna = ih Mod 80
            End If

            Dim iQTDuplas As Integer = Convert.ToInt32(arrDuplaMais.GetValue(linha, coluna))
            ' Empty cells, including the whole lower triangle, produce no row, and the label
            ' always puts the smaller number first.
            If iQTDuplas > 0 Then
                Dim strNum As String = Convert.ToString(iQTDuplas)
                Dim strDuplas As String
                If linha < coluna Then
                    strDuplas = Format(linha + 1, "0#") & "-" & Format(coluna + 1, "0#")
                Else
                    strDuplas = Format(coluna + 1, "0#") & "-" & Format(linha + 1, "0#")
                End If
                dgvDuplaMais.Rows.Add(strDuplas, strNum)
            End If
        Next
    End Sub

    Private Sub RedimGridResultado()
        ' The five fractions add up to 0.91 of the grid width; a 452-wide grid gives columns of
        ' 68, 90, 136, 59 and 59.
        dgvResultado.Columns(0).Width = Convert.ToInt32(0.15 * dgvResultado.Width)
        dgvResultado.Columns(1).Width = Convert.ToInt32(0.2 * dgvResultado.Width)
        dgvResultado.Columns(2).Width = Convert.ToInt32(0.3 * dgvResultado.Width)
        dgvResultado.Columns(3).Width = Convert.ToInt32(0.13 * dgvResultado.Width)
        dgvResultado.Columns(4).Width = Convert.ToInt32(0.13 * dgvResultado.Width)

        ' lblResultado is re-centered over the grid on every call, so it follows any width or Left
        ' change made just before.
        lblResultado.Left = dgvResultado.Left + Convert.ToInt32((dgvResultado.Width - lblResultado.Width) / 2)


    End Sub

    Private Sub RedimGridCriterioMais()
        ' Three equal columns of 30% each, 90% of the grid width in all.
        dgvCriterioMais.Columns(0).Width = Convert.ToInt32(0.3 * dgvCriterioMais.Width)
        dgvCriterioMais.Columns(1).Width = Convert.ToInt32(0.3 * dgvCriterioMais.Width)
        dgvCriterioMais.Columns(2).Width = Convert.ToInt32(0.3 * dgvCriterioMais.Width)
    End Sub
    Private Sub RedimGridParImpar()
        ' Columns of 15%, 15%, 30% and 30%, again 90% of the grid width in all.
        dgvParImpar.Columns(0).Width = Convert.ToInt32(0.15 * dgvParImpar.Width)
        dgvParImpar.Columns(1).Width = Convert.ToInt32(0.15 * dgvParImpar.Width)
        dgvParImpar.Columns(2).Width = Convert.ToInt32(0.3 * dgvParImpar.Width)
        dgvParImpar.Columns(3).Width = Convert.ToInt32(0.3 * dgvParImpar.Width)

    End Sub

    Private Sub RedimGridDezenasMais()
        ' The count column is slightly wider than the number column, 43% against 40%.
        dgvMaisSairam.Columns(0).Width = Convert.ToInt32(0.4 * dgvMaisSairam.Width)
        dgvMaisSairam.Columns(1).Width = Convert.ToInt32(0.43 * dgvMaisSairam.Width)
    End Sub
    Private Sub RedimGridDuplaMais()
        dgvDuplaMais.Columns(0).Width = Convert.ToInt32(0.44 * dgvDuplaMais.Width)
        dgvDuplaMais.Columns(1).Width = Convert.ToInt32(0.43 * dgvDuplaMais.Width)
    End Sub
    Private Sub RedimGridAme()
        dgvAme.Columns(0).Width = Convert.ToInt32(0.43 * dgvAme.Width)
        dgvAme.Columns(1).Width = Convert.ToInt32(0.43 * dgvAme.Width)
    End Sub
End Class

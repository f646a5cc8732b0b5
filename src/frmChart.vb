Public Class frmChart

    Dim myPen As New Pen(Color.Black)
    Dim myPen5 As New Pen(Color.Black, 5)
    Dim myBrush As New SolidBrush(System.Drawing.Color.Purple)
    Public myRectangle As Rectangle
    ''' <summary>
    ''' Bitmap shown in picPerformance and the Graphics that draws on it. DesenharPictureContainer
    ''' replaces both on every chart draw, and every Desenhar helper draws through g, so that method
    ''' must run first.
    ''' </summary>
    Dim bmp As Bitmap
    Dim g As Graphics
    ''' <summary>
    ''' One-shot requests for clone bands, by slope (getPadrao) or by segment-length similarity
    ''' (getPadraoDistancia). DesenharClones acts on a set flag and clears it, so clones show on a
    ''' single draw unless the flag is set again.
    ''' </summary>
    Dim getPadrao As Boolean
    Dim getPadraoDistancia As Boolean

    ''' <summary>
    ''' One-shot flag: when True, the next ObterPerformance fills the lists but skips drawing, then
    ''' resets the flag. btnPrognostico sets it before each of its 60 scans.
    ''' </summary>
    Dim NotDesenharGrafico As Boolean

    ''' <summary>
    ''' arrInclinacaoPadrao holds the model slope at index 0, followed by one slope per earlier
    ''' window. arrDistanciaPadrao holds one similarity score from 0 to 1 per earlier window.
    ''' </summary>
    Dim arrInclinacaoPadrao As New ArrayList
    Dim arrDistanciaPadrao As New ArrayList
    ''' <summary>
    ''' Parallel lists rebuilt by ObterPerformance. The first holds the draw number of each
    ''' occurrence of the selected number; the second holds the running occurrence count (1, 2, 3,
    ''' ...) at that draw.
    ''' </summary>
    Dim arrSeqPerformance As New ArrayList
    Dim arrNumVezesPerformance As New ArrayList
    ''' <summary>
    ''' formLoading stops the cmbPontos handler from reacting while Load sets the combo.
    ''' cliqueCmbPontos tells the next DrawChartDezena to size the model band from the combo, and is
    ''' then cleared.
    ''' </summary>
    Dim formLoading As Boolean
    Dim cliqueCmbPontos As Boolean
    ''' <summary>
    ''' Axis labels created on each draw. DesenharLinhasVerticais disposes them before the next set
    ''' is added, so labels do not pile up across redraws.
    ''' </summary>
    Dim arrLblEixos As New ArrayList

    Private Sub frmChart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set first so that the cmbPontos changes at the end of Load do not trigger a redraw
        ' before any number has been charted.
        formLoading = True
        ' Moves the button out of view while keeping it focusable; its GotFocus handler scrolls
        ' the chart to its right end.
        btnPosHscroll.Left = -2000
        Dim count = 0
        Dim lb As Label
        Dim xPosition As Integer = 5
        Dim yPosition As Integer = 5
        Dim countN As Integer = 0
        Dim linha As Integer = 0

        ' Builds 3 rows of 20 labels numbered 01 to 60. Each row sits 30 pixels below the last,
        ' and each label is placed lblM.Width + 3 pixels to the right of the previous one.
        While linha <= 2
            xPosition = 5
            yPosition = 5 + (linha * 30)
            count = 0
            While count <= 19
                lb = New Label
                countN += 1
                ' The two-digit text such as 07 matters: lblNMouseDown passes this text to
                ' ObterPerformance, which compares it character for character with the
                ' two-character ball fields of each result line.
                lb.Text = Format(countN, "0#")
                lb.Left = xPosition
                lb.Top = yPosition
                lb.Width = lblM.Width
                lb.Font = lblM.Font
                xPosition = xPosition + (lb.Width + 3)
                lb.BorderStyle = BorderStyle.Fixed3D

                lb.TextAlign = ContentAlignment.MiddleCenter
                lb.Cursor = Cursors.Hand
                lb.BackColor = Color.White
                pnlN.Controls.Add(lb)
                AddHandler lb.MouseDown, AddressOf lblNMouseDown

                ' Number 01 starts highlighted, matching the model size read from arrNumModelo(0)
                ' below.
                If countN = 1 Then
                    lb.BackColor = Color.Black
                    lb.ForeColor = Color.White
                End If
                count += 1
            End While
            linha += 1
        End While

        ' pnlInfo goes to the right of the label grid, and pnlUp is widened to hold both plus
        ' margins.
        pnlInfo.Left = pnlN.Left + pnlN.Width + 5
        pnlUp.Width = pnlN.Left + pnlN.Width + pnlInfo.Width + 10

        ' DESENHAR PNL STRING SORTEIO
        Dim lb1 As New Label
        lb1.BorderStyle = BorderStyle.None
        lb1.BackColor = picPerformance.BackColor

        lb1.TextAlign = ContentAlignment.TopLeft
        lb1.AutoSize = True
        lb1.Visible = True
        lb1.Text = "NÚM. DO SORTEIO"
        lb1.Font = New Font(lblUltSaiu.Font.FontFamily, 6, FontStyle.Regular)
        lb1.ForeColor = Color.DarkRed
        lb1.TextAlign = ContentAlignment.TopRight
        pnlStrSorteio.BorderStyle = BorderStyle.None
        pnlStrSorteio.Controls.Add(lb1)
        ' The caption panel sits directly under the x-axis label panel, right-aligned with it.
        pnlStrSorteio.Top = pnlAbcissa.Top + pnlAbcissa.Height

        pnlStrSorteio.Left = pnlAbcissa.Left + pnlAbcissa.Width - pnlStrSorteio.Width


        '__________________________________________________________________________________
        pnlOrdenada.Left = pnlGrafico.Left + pnlGrafico.Width
        pnlOrdenada.Height = picPerformance.Height
        pnlOrdenada.Top = pnlGrafico.Top + picPerformance.Top

        ' DESENHAR A STRING Num. de vezes que foi sorteada
        Dim lb2 As New Label
        lb2.BorderStyle = BorderStyle.None
        lb2.BackColor = picPerformance.BackColor

        lb2.TextAlign = ContentAlignment.TopLeft
        lb2.AutoSize = True
        lb2.Visible = True
        lb2.Text = "v" & vbNewLine & "ê" & vbNewLine & "z" & vbNewLine & "e" & vbNewLine & "s"
        lb2.Font = New Font(lblUltSaiu.Font.FontFamily, 6, FontStyle.Regular)
        lb2.Left = 15
        lb2.Text = "NÚM.DE VÊZES SORTEADA"
        ' Rewrites the caption with one character per line so it reads vertically beside the y
        ' axis; this replaces the earlier Text assignment.
        lb2.Text = String.Join(Environment.NewLine, Array.ConvertAll(lb2.Text.ToCharArray(), Function(o As Char) o.ToString))
        lb2.ForeColor = Color.DarkRed
        pnlOrdenada.Controls.Add(lb2)
        ' Set after the label is added so its AutoSize height is known, which keeps the caption 20
        ' pixels above the bottom of the panel.
        lb2.Top = pnlOrdenada.Height - lb2.Height - 20

        '__________________________________________________________________________________

        cmbRefinar.SelectedIndex = 2 '80%
        ' The second assignment leaves the first item of cmbRefinar selected.
        cmbRefinar.SelectedIndex = 0

        Dim NumPontos As Integer

        ' Indexes 0 to 7 of cmbPontos stand for model sizes 3 to 10, and a stored size outside
        ' that range selects index 2 (size 5). For example, arrNumModelo(0) = 6 selects index 3.
        cmbPontos.SelectedIndex = 0
        NumPontos = arrNumModelo.GetValue(0)

        Select Case NumPontos
            Case 3
                cmbPontos.SelectedIndex = 0
            Case 4
                cmbPontos.SelectedIndex = 1
            Case 5
                cmbPontos.SelectedIndex = 2
            Case 6
                cmbPontos.SelectedIndex = 3
            Case 7
                cmbPontos.SelectedIndex = 4
            Case 8
                cmbPontos.SelectedIndex = 5
            Case 9
                cmbPontos.SelectedIndex = 6
            Case 10
                cmbPontos.SelectedIndex = 7
            Case Else
                cmbPontos.SelectedIndex = 2
        End Select

        ' From here on, changing cmbPontos redraws the chart.
        formLoading = False

    End Sub
    Private Sub frmChart_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Keeps the form no larger than the primary monitor.
        Me.MaximumSize = SystemInformation.PrimaryMonitorSize

        Dim heightOfForm As Integer
        Dim sizeWidth As Double = SystemInformation.PrimaryMonitorSize.Width
        Dim sizeHeight As Double = SystemInformation.PrimaryMonitorSize.Height
        If sizeWidth = 800 And sizeHeight = 600 Then

        End If

        Dim currentForm As Form = sender
        heightOfForm = currentForm.ClientSize.Height

        Dim nwWidth As Integer = currentForm.ClientSize.Width

        ' The chart panel takes the client width left over after its own left offset, the y-axis
        ' panel and a 5-pixel margin. A 1000-pixel client with Left 10 and a 40-pixel axis panel
        ' gives a width of 945.
        pnlGrafico.Width = nwWidth - pnlGrafico.Left - pnlOrdenada.Width - 5
        pnlOrdenada.Left = pnlGrafico.Left + pnlGrafico.Width

        ' Keeps the lower panel 5 pixels under the chart; DesenharPictureContainer sets the same
        ' gap after it changes the chart height.
        pnlDown.Top = pnlGrafico.Top + pnlGrafico.Height + 5

    End Sub
    Private Sub btnChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Scans every line of arrResultado for the two-character number dezena and records each draw
    ''' in which it occurs, then draws the chart unless NotDesenharGrafico is set. It also stores
    ''' dezena in dezenaSelecionada, which the cmbPontos handler and btnPrognostico rely on.
    ''' </summary>
    Public Sub ObterPerformance(ByVal dezena As String)

        dezenaSelecionada = dezena

        arrSeqPerformance.Clear()
        arrNumVezesPerformance.Clear()

        Dim sequencia As Integer = 0
        Dim NumDoSorteio As String
        Dim indexArrBola As Integer
        Dim NumDaSequencia As String = ""
        Dim NumVezes As Integer = 0
        Dim strResultado As String = ""
        Dim strBolas As String
        Dim pPosicao As Integer
        Dim bolaSelecionada As Boolean
        ' Lines are read in order, so both lists follow the order of arrResultado and the running
        ' count rises by 1 at each match.
        For indexArrBola = 0 To arrResultado.Length - 1

            strResultado = arrResultado.GetValue(indexArrBola)
            NumDaSequencia = ""
            ' The draw number is the run of non-blank characters at the start of the line, up to 4
            ' of them. pPosicao stops on the first blank, or at 4 when all four characters are
            ' filled. For a line starting with "125 ", the number is 125 and pPosicao is 3.
            For pPosicao = 0 To 3
                bolaSelecionada = Trim(strResultado.Substring(pPosicao, 1)) = ""
                If bolaSelecionada = True Then
                    Exit For
                Else
                    NumDaSequencia = NumDaSequencia + Trim(strResultado.Substring(pPosicao, 1))

                End If
            Next

            ' The 18 characters after that blank hold six two-character ball fields, read at
            ' offsets 0, 3, 6, 9, 12 and 15.
            strBolas = strResultado.Substring(pPosicao + 1, 18)

            ' 00 000 000 000 000 000 
            For pPosicao = 0 To 15 Step 3

                NumDoSorteio = strBolas.Substring(pPosicao, 2)
                ' This is an exact string match, so dezena must be zero-padded like the fields.
                ' Exit For records each draw at most once.
                If NumDoSorteio = dezena Then
                    ' Integer.Parse throws if the leading characters collected above are not
                    ' digits.
                    sequencia = Integer.Parse(NumDaSequencia)
                    NumVezes += 1
                    arrNumVezesPerformance.Add(NumVezes)
                    arrSeqPerformance.Add(sequencia)
                    Exit For
                End If

            Next
        Next
        ' Each skip request applies to a single call only.
        If NotDesenharGrafico = True Then
            NotDesenharGrafico = False
        Else
            DrawChartDezena(arrSeqPerformance, arrNumVezesPerformance, dezena)
        End If
        ' Runs even when drawing is skipped, scrolling the chart to its latest draws.
        PosicionarGrafico()

    End Sub
    ''' <summary>
    ''' Redraws the whole chart for one number from the two parallel lists. The order matters:
    ''' DesenharPictureContainer creates the bitmap and g, and DesenharLinhasVerticais clears the
    ''' old axis labels and draws the grid. Dots, the regression line, the model band and clone
    ''' bands are then layered on top. Both lists must hold at least one entry, because their last
    ''' elements are read for the labels.
    ''' </summary>
    Public Sub DrawChartDezena(ByVal arrSeqSorteio As ArrayList, ByVal arrNumVezes As ArrayList, ByVal dezena As String)


        Dim myPen As New Pen(Color.Black)
        Dim myPenGrade As New Pen(Color.LightGray, 1)
        Dim myPenEixoZ As New Pen(Color.FromArgb(128, Color.Gray), 1)
        Dim myPenReta As New Pen(Color.Red, 1)
        Dim myPenGradeSaida As New Pen(Color.LightBlue, 1)
        Dim myPenGradeSejaCalota As New Pen(Color.LightBlue, 1)
        Dim myBrush As New SolidBrush(System.Drawing.Color.Black)
        Dim myBrushLastPoint As New SolidBrush(System.Drawing.Color.Red)
        Dim myBrushGradeSaida As New SolidBrush(Color.FromArgb(90, Color.LightBlue))
        Dim myBrushSejaCalota As New SolidBrush(Color.FromArgb(90, Color.LightPink))
        Dim myBrushSelected As New SolidBrush(Color.FromArgb(90, Color.LightGray))
        Dim myBrushModelo As New SolidBrush(Color.FromArgb(90, Color.Violet))

        Dim numPontos As Integer
        Dim lenY As Integer
        Dim count, yImage As Integer
        Dim dezenaDezena As Integer

        dezenaDezena = CInt(dezena)
        ' The model size comes from arrNumModelo (number 07 uses index 6). When the combo has just
        ' changed, the combo value is used instead, for this one draw.
        numPontos = arrNumModelo(dezenaDezena - 1)
        '--------------------------
        If cliqueCmbPontos = True Then
            cliqueCmbPontos = False
            numPontos = Convert.ToInt32(cmbPontos.SelectedItem)
        End If

        ' The title names the method: rdReta means slope comparison, rdDistancia means distance
        ' comparison, and any other choice shows the intersection title.
        If rdDistancia.Checked = True Then
            Me.Text = "Análise de desempenho das dezenas...  *  Método da Distância Média Estatística "

        ElseIf rdReta.Checked = True Then
            Me.Text = "Análise de desempenho das dezenas...  * Método da Reta Mediana"

        Else
            Me.Text = "Análise de desempenho das dezenas...  *  Intersecção entre Reta Mediana e Média Estatística"

        End If
        DesenharPictureContainer()
        DesenharLinhasVerticais()

        ' linha ordenada
        pnlOrdenada.Height = picPerformance.Height
        ' Y-axis labels are placed every 20 pixels, which is every 10 occurrences since each
        ' occurrence is 2 pixels tall; each label's text is count / 2. For 35 occurrences, labels
        ' 0, 10, 20 and 30 sit 0, 20, 40 and 60 pixels above the panel bottom.
        For count = 0 To 2 * arrNumVezes.Count Step 20
            If count Mod 10 = 0 Then

                Dim lblNumVezes As New Label
                lblNumVezes.BorderStyle = BorderStyle.None
                lblNumVezes.Text = count / 2
                lblNumVezes.BackColor = picPerformance.BackColor
                lblNumVezes.TextAlign = ContentAlignment.TopLeft
                lblNumVezes.AutoSize = True
                lblNumVezes.Font = New Font(lblUltSaiu.Font.FontFamily, 6, FontStyle.Regular)

                yImage = pnlOrdenada.Height - count
                lblNumVezes.Location = New Point(0, yImage)
                lblNumVezes.Visible = True
                lblNumVezes.BringToFront()

                pnlOrdenada.Controls.Add(lblNumVezes)
                ' Registered so that DesenharLinhasVerticais disposes them on the next draw.
                arrLblEixos.Add(lblNumVezes)
            End If
        Next

        lenY = arrNumVezes.Count - 1
        ' Here lblNumVezes is the form's own label, not the loop-local one: it shows the total
        ' occurrence count. lblUltSaiu shows the draw of the latest occurrence, and lblUltSorteio
        ' shows the number of result lines.
        lblNumVezes.Text = arrNumVezes(lenY)
        lenY = arrSeqSorteio.Count - 1
        lblUltSaiu.Text = arrSeqSorteio(lenY)
        lblDezA.Text = dezena
        lblUltSorteio.Text = arrResultado.Length


        DesenharPontos(arrSeqSorteio, arrNumVezes)

        DesenharReta(arrSeqSorteio, arrNumVezes)

        ' The band covers numPontos points, ending at the projected next draw.
        DesenharBarraModelo(arrSeqSorteio, numPontos)

        ' Clone windows are computed and highlighted with the stored arrNumModelo size, which can
        ' differ from the combo's numPontos.
        DesenharClones(arrSeqSorteio, arrNumVezes, dezena, arrNumModelo(dezenaDezena - 1))

        myPen.Dispose()
        myPenGrade.Dispose()
        myPenEixoZ.Dispose()
        myPenReta.Dispose()
        myPenGradeSaida.Dispose()
        myPenGradeSejaCalota.Dispose()
        myBrush.Dispose()
        myBrushLastPoint.Dispose()
        myBrushGradeSaida.Dispose()
        myBrushSejaCalota.Dispose()
        myBrushSelected.Dispose()
        myBrushModelo.Dispose()

    End Sub
    ''' <summary>
    ''' Draws the same chart in a single method rather than through the Desenhar helpers. It builds
    ''' its own bitmap, draws the grid, labels, dots and regression line inline, then draws clone
    ''' bands by slope or by distance using the stored arrNumModelo size. Nothing is drawn when
    ''' NumVezesDezenaMaisSaiu returns 0.
    ''' </summary>
    Public Sub DrawChartDezenaOLD(ByVal arrSeqSorteio As ArrayList, ByVal arrNumVezes As ArrayList, ByVal dezena As String)


        Dim myPen As New Pen(Color.Black)
        Dim myPenGrade As New Pen(Color.LightGray, 1)
        Dim myPenEixoZ As New Pen(Color.FromArgb(128, Color.Gray), 1)
        Dim myPenReta As New Pen(Color.Red, 1)
        Dim myPenGradeSaida As New Pen(Color.LightBlue, 1)
        Dim myPenGradeSejaCalota As New Pen(Color.LightBlue, 1)
        Dim myBrush As New SolidBrush(System.Drawing.Color.Black)
        Dim myBrushLastPoint As New SolidBrush(System.Drawing.Color.Red)
        Dim myBrushGradeSaida As New SolidBrush(Color.FromArgb(90, Color.LightBlue))
        Dim myBrushSejaCalota As New SolidBrush(Color.FromArgb(90, Color.LightPink))
        Dim myBrushSelected As New SolidBrush(Color.FromArgb(90, Color.LightGray))
        Dim myBrushModelo As New SolidBrush(Color.FromArgb(90, Color.Violet))

        Dim xA, numPontos As Integer
        Dim xScale, intercept As Single
        Dim arrXY As ArrayList
        Dim arrPontos() As System.Drawing.Point
        Dim heightA As Integer
        Dim idx, numVezes, lenA, lenY As Integer
        Dim bitm As Bitmap
        Dim count, yImage As Integer
        Dim HeightImage As Integer
        Dim eixoX, eixoY As Single
        Dim dezenaDezena As Integer
        Dim myRectangle As RectangleF

        Dim coordX, coordY, coordXA, coordYA As Single

        Dim barrX As Integer
        dezenaDezena = CInt(dezena)
        numPontos = arrNumModelo(dezenaDezena - 1)

        If rdDistancia.Checked = True Then
            Me.Text = "Análise de desempenho das dezenas...  *  Método da Distância Média Estatística "

        ElseIf rdReta.Checked = True Then
            Me.Text = "Análise de desempenho das dezenas...  * Método da Reta Mediana"

        Else
            Me.Text = "Análise de desempenho das dezenas...  *  Intersecção entre Reta Mediana e Média Estatística"

        End If

        '______________________________________________


        picPerformance.Width = arrResultado.Length - 1 + 20
        '_________________________________________________

        numVezes = NumVezesDezenaMaisSaiu()

        If numVezes = 0 Then
        Else


            ' 2 pixels per occurrence plus 10 pixels of headroom; the y values below are measured
            ' down from this height.
            picPerformance.Height = 2 * numVezes + 10
            bitm = New System.Drawing.Bitmap(picPerformance.Width, picPerformance.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)

            picPerformance.Image = bitm
            ' Stores the new Graphics in the shared field g, which the other helpers also draw
            ' through.
            g = Graphics.FromImage(bitm)
            g.Clear(Color.White)

            HeightImage = picPerformance.Height

            ' A grid line every 10 draws, drawn red and labelled every 50.
            For barrX = 0 To arrResultado.Length Step 10
                Dim p(1) As System.Drawing.Point
                p(0) = New System.Drawing.Point(barrX, 0)
                p(1) = New System.Drawing.Point(barrX, HeightImage)
                arrPontos = p
                If barrX Mod 50 = 0 Then
                    g.DrawLines(myPenReta, arrPontos)
                    Dim lblNumSorteio As New Label
                    lblNumSorteio.BorderStyle = BorderStyle.None
                    lblNumSorteio.Text = barrX
                    lblNumSorteio.BackColor = picPerformance.BackColor
                    '_____________________________
                    lblNumSorteio.TextAlign = ContentAlignment.MiddleCenter
                    lblNumSorteio.AutoSize = True
                    yImage = picPerformance.Height + picPerformance.Top
                    lblNumSorteio.Location = New Point(barrX, 0)
                    lblNumSorteio.Visible = True
                    lblNumSorteio.BringToFront()

                    pnlAbcissa.Controls.Add(lblNumSorteio)

                Else
                    g.DrawLines(myPenGrade, arrPontos)

                End If
            Next
            Dim idxFinal As Integer
            Dim arrXYfinal() As System.Drawing.Point
            idxFinal = arrResultado.Length
            Dim p1(1) As System.Drawing.Point
            p1(0) = New System.Drawing.Point(idxFinal, 0)
            p1(1) = New System.Drawing.Point(idxFinal, HeightImage)
            arrXYfinal = p1

            Dim ultSorteio As Integer
            Dim arrXYult() As System.Drawing.Point
            ' The column just right of the last result line, where the projected next occurrence
            ' is drawn.
            ultSorteio = arrResultado.Length + 1
            Dim p2(1) As System.Drawing.Point
            p2(0) = New System.Drawing.Point(ultSorteio, 0)
            p2(1) = New System.Drawing.Point(ultSorteio, HeightImage)
            arrXYult = p2
            g.DrawLines(myPenGrade, arrXYult)

            ' linha ordenada
            pnlOrdenada.Height = picPerformance.Height
            For count = 0 To 2 * arrNumVezes.Count Step 20
                If count Mod 10 = 0 Then

                    Dim lblNumVezes As New Label
                    lblNumVezes.BorderStyle = BorderStyle.None
                    lblNumVezes.Text = count / 2
                    lblNumVezes.BackColor = picPerformance.BackColor
                    '_____________________________
                    lblNumVezes.TextAlign = ContentAlignment.TopLeft
                    lblNumVezes.AutoSize = True
                    lblNumVezes.Font = New Font(lblUltSaiu.Font.FontFamily, 6, FontStyle.Regular)

                    yImage = pnlOrdenada.Height - count
                    lblNumVezes.Location = New Point(0, yImage)
                    lblNumVezes.Visible = True
                    lblNumVezes.BringToFront()

                    pnlOrdenada.Controls.Add(lblNumVezes)
                End If
            Next

            lenY = arrNumVezes.Count - 1
            lblNumVezes.Text = arrNumVezes(lenY)
            lenY = arrSeqSorteio.Count - 1
            lblUltSaiu.Text = arrSeqSorteio(lenY)
            lblDezA.Text = dezena
            lblUltSorteio.Text = arrResultado.Length

            For xA = 0 To arrSeqSorteio.Count - 1
                lenA = arrSeqSorteio(xA)

                heightA = picPerformance.ClientSize.Height - 2 * CInt(arrNumVezes(xA))

                g.FillEllipse(myBrush, lenA - 1.5F, heightA, 3, 3)

                ' DESENHAR OS PONTOS FINAIS
                If xA = arrSeqSorteio.Count - 1 Then
                    lenA = arrResultado.Length + 1
                    ' Red dot one count above the total, in the column after the last draw.
                    heightA = picPerformance.ClientSize.Height - 2 * (arrNumVezes.Count + 1)
                    g.FillEllipse(myBrushLastPoint, lenA - 1.5F, heightA, 3, 3)

                End If
            Next xA

            'REGRESSAO ORDINÁRIA 
            arrXY = RegressaoOrdinaria(arrSeqSorteio, arrNumVezes)
            xScale = arrXY(1)
            intercept = arrXY(0)

            'computes significant graph coordinates 
            coordX = -1 * intercept / xScale
            ' coordY is 0 at this point, so the line starts on the bottom edge, where the fitted
            ' line crosses zero.
            coordY = picPerformance.ClientSize.Height - coordY

            coordXA = arrResultado.Length
            coordYA = xScale * coordXA + intercept
            coordYA = picPerformance.ClientSize.Height - coordYA

            'draw line on the graph
            g.DrawLine(myPenEixoZ, coordX, coordY, coordXA, coordYA)

            'if the user asked for the clones by the median line
            If getPadrao Then
                getPadrao = False
                lblEncontrados.Text = ""
                AnalisePadrao(arrSeqSorteio, arrNumVezes, dezena)
                coordX = arrInclinacaoPadrao(0)
                coordXA = arrResultado.Length + 1
                xA = arrSeqSorteio.Count
                ' Index of the first real point in the model. With 20 occurrences and a model of 5
                ' it is 16, and the band runs from that draw to the projected column.
                xA = xA - numPontos + 1
                coordY = arrSeqSorteio(xA)
                coordY -= 1.5
                coordXA += 1.5
                'rectangle coordinates (X, Y, Width, Height)
                myRectangle = New RectangleF(coordY, 0, coordXA - coordY, picPerformance.Height)
                g.FillRectangle(myBrushSejaCalota, myRectangle)
                count = 0

                ' Entry idx of arrInclinacaoPadrao belongs to the window starting at
                ' arrSeqSorteio(idx - 1). A window whose slope is within 0.01 of the model slope
                ' is shaded.
                For idx = 1 To arrInclinacaoPadrao.Count - 1
                    coordYA = arrInclinacaoPadrao(idx)
                    coordXA = coordYA - coordX
                    If coordXA < 0 Then
                        coordXA *= -1
                    End If
                    'highlight the clone
                    If coordXA <= 0.01 Then
                        count += 1
                        eixoX = arrSeqSorteio(idx - 1)
                        eixoY = arrSeqSorteio(idx - 1 + numPontos - 1)
                        eixoX -= 1.5
                        eixoY += 1.5
                        'rectangle coordinates (X, Y, Width, Height) 
                        myRectangle = New RectangleF(eixoX, 0, eixoY - eixoX, picPerformance.Height)
                        g.FillRectangle(myBrushGradeSaida, myRectangle)
                    End If
                Next

                lblEncontrados.Text = count
            End If

            If getPadraoDistancia Then
                getPadraoDistancia = False
                lblEncontrados.Text = ""
                AnalisePadraoDistancia(arrSeqSorteio, arrNumVezes, dezena)
                coordXA = arrResultado.Length + 1
                xA = arrSeqSorteio.Count
                xA = xA - numPontos + 1
                coordY = arrSeqSorteio(xA)
                coordY -= 1.5
                coordXA += 1.5
                'rectangle(X, Y, Width, Height) 
                myRectangle = New RectangleF(coordY, 0, coordXA - coordY, picPerformance.Height)
                g.FillRectangle(myBrushModelo, myRectangle)
                count = 0

                Dim refinar As Single

                For idx = 0 To arrDistanciaPadrao.Count - 1

                    coordYA = arrDistanciaPadrao(idx)
                    ' Threshold rule: a blank combo gives 0.7, a value from 70 to 95 is divided by
                    ' 100 (80 gives 0.8), and anything else falls back to 0.7. Only windows
                    ' scoring strictly above the threshold are shaded.
                    If Trim(cmbRefinar.Text) = "" Then
                        refinar = 0.7
                    Else
                        refinar = cmbRefinar.Text
                        If refinar <= 95 And refinar >= 70 Then
                            refinar = refinar / 100
                        Else
                            refinar = 0.7
                        End If
                    End If

                    If coordYA > refinar Then
                        count += 1
                        eixoY = arrSeqSorteio(idx)
                        eixoX = arrSeqSorteio(idx + numPontos - 1)
                        eixoY -= 1.5
                        eixoX += 1.5
                        'rectangle coordinates(X, Y, Width, Height) 
                        myRectangle = New RectangleF(eixoY, 0, eixoX - eixoY, picPerformance.Height)
                        g.FillRectangle(myBrushSelected, myRectangle)
                    End If
                Next

                lblEncontrados.Text = count
            End If

            'releases the pens and brushes
            myPen.Dispose()
            myPenGrade.Dispose()
            myPenEixoZ.Dispose()
            myPenReta.Dispose()
            myPenGradeSaida.Dispose()
            myPenGradeSejaCalota.Dispose()
            myBrush.Dispose()
            myBrushLastPoint.Dispose()


        End If
    End Sub
    ''' <summary>
    ''' Fits a least-squares line through the points (draw number, 2 × count), which is the chart's
    ''' own pixel scale. Returns a two-item list: intercept at index 0, slope at index 1. Example:
    ''' (10, 2), (20, 4) and (30, 6) give means 20 and 4, Σdx·dy = 40 and Σdx² = 200, so the slope
    ''' is 0.2 and the intercept is 0.
    ''' </summary>
    Private Function RegressaoOrdinaria(ByVal arrSeqSorteio As ArrayList, ByVal arrNumVezes As ArrayList) As ArrayList
        Dim slope, intercept, x, y, movAvgX, movAvgY, m As Single
        Dim sumY, sumXY As Single
        Dim arr1 As ArrayList
        Dim i As Integer

        sumY = 0
        sumXY = 0

        ' First pass: despite their names, sumY totals the x values and sumXY totals the y values,
        ' to get the two means.
        For i = 0 To arrSeqSorteio.Count - 1
            x = arrSeqSorteio(i)
            sumY += x
            y = 2 * CSng(arrNumVezes(i))
            sumXY += y
        Next

        movAvgX = sumY / arrSeqSorteio.Count
        movAvgY = sumXY / arrSeqSorteio.Count
        sumY = 0
        sumXY = 0

        ' Second pass: sumY now collects Σ(dx·dy) and sumXY collects Σ(dx²), both about those
        ' means.
        For i = 0 To arrSeqSorteio.Count - 1
            x = arrSeqSorteio(i)
            x = x - movAvgX
            m = x * x
            y = 2 * CSng(arrNumVezes(i))
            y = y - movAvgY
            sumY += x * y   'sum of average x's * average y's
            sumXY += m    'sum of average x's * average x's
        Next
        y = sumY
        m = sumXY

        'computes significant coordinates to draw the graph
        slope = y / m           'slope = sum of average x's * average y's / sum of average x's * average x's
        intercept = movAvgY - slope * movAvgX
        arr1 = New ArrayList
        arr1.Add(intercept) 'add the intercept to the array
        arr1.Add(slope) 'add the slope to the array
        RegressaoOrdinaria = arr1
    End Function
    ''' <summary>
    ''' Handles a click on a number label: highlights that label alone, sets cmbPontos to the
    ''' number's stored model size, and charts the number.
    ''' </summary>
    Private Sub lblNMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)

        Dim lblNUMm As Label
        Dim i, indexN As Integer

        ' Every control in pnlN is one of the labels added in Load, so each is reset to white
        ' before the clicked one is inverted.
        For Each lblNUMm In pnlN.Controls
            lblNUMm.BackColor = Color.White
            lblNUMm.ForeColor = Color.Black
        Next
        Dim lblNUM As New Label
        lblNUM = sender
        lblNUM.BackColor = Color.Black
        lblNUM.ForeColor = Color.White
        lblEncontrados.Text = "0"
        ' Label text 01 to 60 becomes the 0-based index into arrNumModelo (07 gives 6).
        indexN = lblNUM.Text
        indexN -= 1


        'obtem o pontos do modelo, de acordo com a dezena selecionada
        i = arrNumModelo.GetValue(indexN) ' i = num pontos
        ' Uses the same size-to-index map as Load. If this changes the selection, the cmbPontos
        ' handler first redraws dezenaSelecionada (the number charted before this click) with the
        ' combo size. The call below then charts the clicked number.
        Select Case i
            Case 3
                cmbPontos.SelectedIndex = 0
            Case 4
                cmbPontos.SelectedIndex = 1
            Case 5
                cmbPontos.SelectedIndex = 2
            Case 6
                cmbPontos.SelectedIndex = 3
            Case 7
                cmbPontos.SelectedIndex = 4
            Case 8
                cmbPontos.SelectedIndex = 5
            Case 9
                cmbPontos.SelectedIndex = 6
            Case 10
                cmbPontos.SelectedIndex = 7
            Case Else
                cmbPontos.SelectedIndex = 2
        End Select

        ObterPerformance(lblNUM.Text)

    End Sub
    ''' <summary>
    ''' Fills arrDistanciaPadrao with one similarity score per earlier window for a model size given
    ''' as numPontos, without reading arrNumModelo. The model is the last numPontos - 1 real points
    ''' plus a projected point, placed one column after the last result and one count higher. The
    ''' model's segment lengths go into arrX, and each earlier window of numPontos consecutive real
    ''' points has its segment lengths built in arrY and compared pairwise with arrX.
    ''' </summary>
    Private Sub AnalisePadraoDistanciaPrognostico(ByVal arrSeqSorteio As ArrayList, ByVal arrNumVezes As ArrayList, ByVal dezena As String, ByVal numPontos As Integer)
        Dim arrX, arrY As ArrayList
        Dim xA As Single
        Dim yA As Single
        Dim xP As Single
        Dim yP As Single
        Dim c As Integer
        Dim sequencia As Integer
        Dim inclin As Single
        Dim sumInc As Single
        Dim media As Single
        Dim dezenaDezena As Integer
        dezenaDezena = CInt(dezena)

        arrX = New ArrayList ' array to retain the distance between points 0.1 and 0.2,0.2 and 0.3, 0.3 and 0.4...
        arrY = New ArrayList 'array to retain the implied points 0.1, 0.3, 0.5... and 0.2, 0.4, 0.6 ...

        arrDistanciaPadrao.Clear()

        ' The loop runs numPontos - 2 times, and its last pass also adds the segment to the
        ' projected point. For numPontos of 3 or more, arrX therefore ends with numPontos - 1
        ' lengths, as many as each window yields.
        For sequencia = arrSeqSorteio.Count - (numPontos - 1) To arrSeqSorteio.Count - 2
            'SOLVING ORIGINAL POINTS        
            xA = arrSeqSorteio(sequencia)
            ' Consecutive counts always differ by exactly 1, so dy is always 2 and each length is
            ' √(dx² + 4). The comparison is therefore driven by the gaps between draws.
            yA = 2 * arrNumVezes(sequencia)
            xP = arrSeqSorteio(sequencia + 1)
            yP = 2 * arrNumVezes(sequencia + 1)
            'computes the distance between each pair of the original pair of points
            xA = xP - xA
            xA *= xA
            yA = yP - yA
            yA *= yA
            inclin = xA + yA
            inclin = Math.Sqrt(inclin)

            arrX.Add(inclin)

            '@PROGNOSTICO
            If sequencia = arrSeqSorteio.Count - 2 Then
                xA = arrSeqSorteio(sequencia + 1)
                yA = 2 * arrNumVezes(sequencia + 1)
                ' The projected point sits at column arrResultado.Length + 1 with a count one
                ' higher, matching the red dot drawn by DesenharPontos.
                xP = arrResultado.Length + 1
                yP = yA + 2
                xA = xP - xA
                xA *= xA
                yA = yP - yA
                yA *= yA
                inclin = xA + yA
                inclin = Math.Sqrt(inclin)
                arrX.Add(inclin)
            End If
        Next
        'SOLVING COMBINED POINTS        
        For sequencia = 0 To arrSeqSorteio.Count - (2 * numPontos - 1)

            arrY.Clear()
            For c = 0 To numPontos - 2
                xA = arrSeqSorteio(sequencia + c)
                yA = 2 * arrNumVezes(sequencia + c)

                xP = arrSeqSorteio(sequencia + c + 1)
                yP = 2 * arrNumVezes(sequencia + c + 1)

                xA = xP - xA
                xA *= xA
                yA = yP - yA
                yA *= yA
                inclin = xA + yA
                inclin = Math.Sqrt(inclin)
                arrY.Add(inclin)

            Next

            sumInc = 0

            'ADD each distance according to the point ratio
            'ratio to be added
            For c = 0 To arrX.Count - 1
                xA = arrX(c)
                yA = arrY(c)
                If xA > yA Then
                    sumInc += (yA / xA)
                Else
                    sumInc += (xA / yA)
                End If
            Next
            media = sumInc / arrX.Count
            arrDistanciaPadrao.Add(media)
        Next
    End Sub

    ''' <summary>
    ''' Chooses the model size (4, 5 or 6) for number index intDez (0-based) and stores it, with its
    ''' clone count, in arrNumModelo and arrNumClones. Each argument is the clone count plus the
    ''' size, as passed by btnPrognostico, so a value equal to its size means no clones.
    ''' </summary>
    Private Sub SelecionarPadraoNumPontos(ByVal soma4 As Integer, ByVal soma5 As Integer, ByVal soma6 As Integer, ByVal intDez As Integer)

        'se nenhum modelo tem clones
        If soma6 = 6 Then
            If soma5 = 5 Then
                If soma4 = 4 Then
                    arrNumClones.SetValue(0, intDez)
                    arrNumModelo.SetValue(5, intDez)
                Else
                    arrNumClones.SetValue(soma4 - 4, intDez)
                    arrNumModelo.SetValue(4, intDez)
                End If
            Else
                If soma4 >= soma5 Then
                    arrNumClones.SetValue(soma4 - 4, intDez)
                    arrNumModelo.SetValue(4, intDez)
                Else
                    arrNumClones.SetValue(soma5 - 5, intDez)
                    arrNumModelo.SetValue(5, intDez)
                End If
            End If
        Else
            ' Otherwise the largest sum wins, with ties preferring 4, then 5: clones 0, 0 and 1
            ' give 4, 5 and 7, which picks size 6 with 1 clone. The comparison is on clones plus
            ' size, so 3 clones at size 4 (7) tie with 2 clones at size 5 (7), and size 4 is
            ' picked.
            If soma4 >= soma5 And soma4 >= soma6 Then
                arrNumClones.SetValue(soma4 - 4, intDez)
                arrNumModelo.SetValue(4, intDez)
            ElseIf soma5 >= soma4 And soma5 >= soma6 Then
                arrNumClones.SetValue(soma5 - 5, intDez)
                arrNumModelo.SetValue(5, intDez)
            ElseIf soma6 >= soma4 And soma6 >= soma5 Then
                arrNumClones.SetValue(soma6 - 6, intDez)
                arrNumModelo.SetValue(6, intDez)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Uses the same scoring as AnalisePadraoDistanciaPrognostico, but takes the model size from
    ''' arrNumModelo for dezena. DesenharClones reads its output in arrDistanciaPadrao and shades
    ''' the windows scoring above the threshold.
    ''' </summary>
    Private Sub AnalisePadraoDistancia(ByVal arrSeqSorteio As ArrayList, ByVal arrNumVezes As ArrayList, ByVal dezena As String)
        Dim dez As String
        Dim arrX, arrY As ArrayList
        Dim xA As Single
        Dim yA As Single
        Dim xP As Single
        Dim yP As Single
        Dim i, c As Integer
        Dim sequencia As Integer
        Dim inclin As Single
        Dim sumInc As Single
        Dim media As Single
        Dim dezenaDezena As Integer
        dez = lblDezA.Text
        dezenaDezena = CInt(dezena)

        i = arrNumModelo.GetValue(dezenaDezena - 1)
        arrX = New ArrayList ' array to retain the distance between points 0.1 and 0.2,0.2 and 0.3, 0.3 and 0.4...
        arrY = New ArrayList 'array to retain the implied points 0.1, 0.3, 0.5... and 0.2, 0.4, 0.6 ...

        arrDistanciaPadrao.Clear()

        For sequencia = arrSeqSorteio.Count - (i - 1) To arrSeqSorteio.Count - 2
            'SOLVING ORIGINAL POINTS        
            xA = arrSeqSorteio(sequencia)
            yA = 2 * arrNumVezes(sequencia)
            xP = arrSeqSorteio(sequencia + 1)
            yP = 2 * arrNumVezes(sequencia + 1)
            'computes the distance between each pair of the original pair of points
            xA = xP - xA
            xA *= xA
            yA = yP - yA
            yA *= yA
            inclin = xA + yA
            inclin = Math.Sqrt(inclin)

            arrX.Add(inclin)

            '@PROGNOSTICO
            If sequencia = arrSeqSorteio.Count - 2 Then
                xA = arrSeqSorteio(sequencia + 1)
                yA = 2 * arrNumVezes(sequencia + 1)
                xP = arrResultado.Length + 1
                yP = yA + 2
                xA = xP - xA
                xA *= xA
                yA = yP - yA
                yA *= yA
                inclin = xA + yA
                inclin = Math.Sqrt(inclin)
                arrX.Add(inclin)
            End If
        Next
        'SOLVING COMBINED POINTS        
        For sequencia = 0 To arrSeqSorteio.Count - (2 * i - 1)

            arrY.Clear()
            For c = 0 To i - 2
                xA = arrSeqSorteio(sequencia + c)
                yA = 2 * arrNumVezes(sequencia + c)

                xP = arrSeqSorteio(sequencia + c + 1)
                yP = 2 * arrNumVezes(sequencia + c + 1)

                xA = xP - xA
                xA *= xA
                yA = yP - yA
                yA *= yA
                inclin = xA + yA
                inclin = Math.Sqrt(inclin)
                arrY.Add(inclin)

            Next

            sumInc = 0

            'ADD each distance according to the point ratio
            'ratio to be added
            For c = 0 To arrX.Count - 1
                xA = arrX(c)
                yA = arrY(c)
                If xA > yA Then
                    sumInc += (yA / xA)
                Else
                    sumInc += (xA / yA)
                End If
            Next
            media = sumInc / arrX.Count
            arrDistanciaPadrao.Add(media)
        Next
    End Sub
    ''' <summary>
    ''' Slope counterpart of the distance analysis. It fits a least-squares slope to the model (the
    ''' last numModel - 1 occurrences plus the projected next point) and stores it at index 0 of
    ''' arrInclinacaoPadrao. It then appends the slope of each earlier window of numModel
    ''' occurrences, and lists all of them in lstI.
    ''' </summary>
    Private Sub AnalisePadrao(ByVal arrSeqSorteio As ArrayList, ByVal arrNumVezes As ArrayList, ByVal dezena As String)
        Dim sequencia As Integer

        Dim i As Integer
        Dim slope As Single
        Dim arrAuxSeqSorteio As ArrayList
        Dim arrAuxNumVezes As ArrayList
        Dim x, y, acumX, acumY As Single
        Dim j As Integer
        Dim xs, ys As Single ' xs / ys coordinates of the points of the reference inclination
        Dim numModel As Integer
        Dim dezenaDezena As Integer
        dezenaDezena = CInt(dezena)
        numModel = arrNumModelo.GetValue(dezenaDezena - 1)

        Dim dez, v1, v2 As String

        dez = lblDezA.Text
        arrAuxSeqSorteio = New ArrayList()
        arrAuxNumVezes = New ArrayList()
        arrInclinacaoPadrao.Clear()
        acumX = 0
        acumY = 0


        'Loop to find the padrão de inclinacao of the model (the last points)
        For sequencia = arrSeqSorteio.Count - (numModel - 1) To arrSeqSorteio.Count - 1
            'SOLVING ORIGINAL POINTS        
            xs = arrSeqSorteio(sequencia)
            arrAuxSeqSorteio.Add(xs)
            ys = 2 * arrNumVezes(sequencia)
            arrAuxNumVezes.Add(ys)
            'because the last sequence is already involved in the model, we add a point to it
            If sequencia = arrSeqSorteio.Count - 1 Then
                xs = arrResultado.Length + 1
                arrAuxSeqSorteio.Add(xs)
                ys += 2
                arrAuxNumVezes.Add(ys)
            End If
        Next

        'computes the ratio
        slope = ObterInclinacao(arrAuxSeqSorteio, arrAuxNumVezes)
        arrInclinacaoPadrao.Add(slope)


        'SOLVING COMBINED POINTS        

        'the loop takes numModel positions of the array arrSeqSorteio, growing
        For sequencia = 0 To arrSeqSorteio.Count - (2 * numModel - 1)

            arrAuxSeqSorteio.Clear()
            arrAuxNumVezes.Clear()
            For j = 0 To numModel - 1
                'computes the sum of average x's 
                x = CSng(arrSeqSorteio(sequencia + j))
                arrAuxSeqSorteio.Add(x)
                acumX += x
                'computes the sum of average y's
                y = 2 * arrNumVezes(sequencia + j)
                arrAuxNumVezes.Add(y)
                acumY += y
            Next
            slope = ObterInclinacao(arrAuxSeqSorteio, arrAuxNumVezes)
            arrInclinacaoPadrao.Add(slope)
        Next

        'Insert the inclinacao value in the list
        lstI.Items.Clear()
        For i = 0 To arrInclinacaoPadrao.Count - 1
            v1 = arrInclinacaoPadrao(i)
            If i = 0 Then
                lstI.Items.Add("*-" & v1)
            Else
                v2 = arrSeqSorteio(i - 1)
                lstI.Items.Add(v2 & "-" & v1)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Computes the least-squares slope of y on x for two parallel lists as Σ(dx·dy) / Σ(dx²) about
    ''' the means. Unlike RegressaoOrdinaria, y is used as given, so callers pass counts that are
    ''' already doubled. For (10, 2), (20, 4) and (30, 6) it returns 0.2.
    ''' </summary>
    Private Function ObterInclinacao(ByVal arrX As ArrayList, ByVal arrY As ArrayList) As Single
        Dim slope, x, y, mediaX, mediaY, m, n As Single
        Dim accX, accY As Single
        Dim i As Integer
        accX = 0 'soma das inclinacao na coordenada x
        accY = 0 'soma das inclinacao na coordenada y
        For i = 0 To arrX.Count - 1
            'computes the sum of average x's 
            x = arrX(i)
            accX += x

            'computes the sum of average y's
            y = arrY(i)
            accY += y
        Next

        'compute sum of average x's and avarage y's 
        mediaX = accX / arrX.Count
        mediaY = accY / arrX.Count
        accX = 0    'sum of average x's 
        accY = 0    'sum of average y's 


        For i = 0 To arrX.Count - 1
            x = arrX(i)
            x -= mediaX
            m = x * x

            y = arrY(i)
            y = y - mediaY
            accX += x * y    'sum of average x's multiplied by average y's
            accY += m       'sum of average x's multiplied by average x's


        Next

        'computes SIGNIFICANT line graph inclination
        n = accX
        m = accY
        ' If every x is equal, this gives 0 / 0, which is NaN for Single; the 0.01 test in
        ' DesenharClones is then false for that window.
        slope = n / m

        Return slope
    End Function

    ''' <summary>
    ''' Requires a charted number. A combo value from 3 to 10 is saved as that number's model size
    ''' in arrNumModelo, so later draws and analyses use it. TipoDePadrao then requests clone bands
    ''' and redraws.
    ''' </summary>
    Private Sub btnPadrao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPadrao.Click
        Dim numDezena, numModelo As Integer
        If Trim(lblDezA.Text) = "" Then
            Exit Sub
        End If

        numDezena = Trim(lblDezA.Text)
        numModelo = cmbPontos.Text

        If numModelo >= 3 And numModelo <= 10 Then
            arrNumModelo.SetValue(numModelo, numDezena - 1)
        End If

        TipoDePadrao(Trim(lblDezA.Text))
    End Sub
    ''' <summary>
    ''' Sets exactly one of the one-shot clone flags from the radios: rdReta selects the slope
    ''' method, and any other selection the distance method. ObterPerformance then redraws, and
    ''' DesenharClones consumes the flag.
    ''' </summary>
    Private Sub TipoDePadrao(ByVal dezena As String)
        Dim dezenaDezena As Integer
        Dim numSize As Integer

        dezenaDezena = CInt(dezena)
        numSize = arrNumModelo.GetValue(dezenaDezena - 1)
        arrInclinacaoPadrao.Clear()

        If rdReta.Checked Then
            getPadrao = True
            getPadraoDistancia = False
        Else
            getPadraoDistancia = True
            getPadrao = False

        End If
        ObterPerformance(dezena)

    End Sub
    ''' <summary>
    ''' Selecting this radio also arms the flag, so the next draw of any number shows slope clones
    ''' even without pressing btnPadrao; clearing the radio disarms it.
    ''' </summary>
    Private Sub rdReta_CheckedChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdReta.CheckedChanged
        If rdReta.Checked Then
            getPadrao = True
        Else
            getPadrao = False
        End If
    End Sub
    ''' <summary>
    ''' Works the same way for the distance method.
    ''' </summary>
    Private Sub rdDistancia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdDistancia.CheckedChanged
        If rdDistancia.Checked Then
            getPadraoDistancia = True
        Else
            getPadraoDistancia = False
        End If
    End Sub
    ''' <summary>
    ''' Runs the model search for all 60 numbers without drawing, then opens frmPrognosticoNew. For
    ''' each number it scores earlier windows for model sizes 4, 5 and 6, counts the windows at or
    ''' above the threshold as clones, and stores the points they cover. It then picks a model size
    ''' and records how far the projected point lies from the regression line.
    ''' </summary>
    Private Sub btnPrognostico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrognostico.Click
        Dim dex As Integer
        Dim inclin As Single
        Dim refinar As Single
        Dim i, j As Integer
        Dim contClones As Integer
        Dim soma4, soma5, soma6, somaTotal As Integer
        Dim strDezena As String
        Dim soma4total, soma5total, soma6total As Integer
        Dim strDezenaAtual As String = dezenaSelecionada
        ' ESTE LOOP DEVE OBTER O PADRÃO (modelo)-CLONES (soma4,soma5,soma6) PARA CADA DEZENA
        refinar = cmbRefinar.Text
        refinar = refinar / 100
        For dex = 0 To 59
            i = dex + 1
            strDezena = Format(i, "0#")

            ' ObterPerformance resets this flag, so it must be set before every call.
            NotDesenharGrafico = True
            'obtém o arr de parâmetros usado nas regressôes, para um dado numero/dezena
            ObterPerformance(strDezena)
            contClones = 0
            For j = 4 To 6
                AnalisePadraoDistanciaPrognostico(arrSeqPerformance, arrNumVezesPerformance, strDezena, j)
                contClones = 0

                For indexA As Integer = 0 To arrDistanciaPadrao.Count - 1
                    inclin = arrDistanciaPadrao(indexA)
                    If inclin >= refinar Then
                        contClones += 1
                    End If

                Next

                'Acumula clones com n.pontos(4 a 6) de cada modelo
                Select Case j
                    ' somaN = clones × N (the points inside clone windows) feeds the stored total,
                    ' and somaNtotal = clones + N feeds the model choice. With 3 clones at size 5,
                    ' soma5 = 15 and soma5total = 8.
                    Case 4
                        soma4total = contClones + 4
                        soma4 = contClones * 4
                    Case 5
                        soma5total = contClones + 5
                        soma5 = contClones * 5
                    Case 6
                        soma6total = contClones + 6
                        soma6 = contClones * 6

                End Select
            Next j
            somaTotal = soma4 + soma5 + soma6
            ' Total clone points over sizes 4 to 6 for this number: 2, 1 and 0 clones give 8 + 5 +
            ' 0 = 13.
            arrTotalPontosMaisClones456.SetValue(somaTotal, dex)

            ' Overwrites arrNumModelo for this number, so the chart's model band changes once this
            ' has run.
            SelecionarPadraoNumPontos(soma4total, soma5total, soma6total, dex)

            ' Uses the same lists, before the next number replaces them.
            DistanciaPontoRetaMediana(arrSeqPerformance, arrNumVezesPerformance, strDezena)
        Next dex
        dezenaSelecionada = strDezenaAtual
        ' After the loop, the performance lists hold number 60, not the number on screen;
        ' dezenaSelecionada is set back to the number that was selected.
        My.Forms.frmPrognosticoNew.Show()
    End Sub

    ''' <summary>
    ''' Counts the entries of arrDistanciaPadrao above the threshold, using the same blank, 70 to 95
    ''' and 0.7 rule as DesenharClones. Shows the count in lblEncontrados without drawing anything.
    ''' </summary>
    Private Sub PadroesDistanciaEncontrados(ByVal arrSeqSorteio As ArrayList, ByVal dezena As String)
        Dim min, mm As Integer
        Dim cnt As Integer
        Dim numModel As Integer
        Dim limitaDist As Single
        Dim ultimoResultado As Single
        Dim inclin As Single
        Dim dezenaDezena As Integer
        dezenaDezena = CInt(dezena)

        numModel = arrNumModelo.GetValue(dezenaDezena - 1)

        ultimoResultado = arrResultado.Length + 1
        min = arrSeqSorteio.Count
        min -= numModel - 1
        ultimoResultado = arrSeqSorteio(min)

        'Percorrer o arrDistanciaPadrao
        'de cada distância padrão (modelo), comparando com o refinar:
        cnt = 0
        For mm = 0 To arrDistanciaPadrao.Count - 1

            inclin = arrDistanciaPadrao(mm)
            'obtem o refinar
            If Trim(cmbRefinar.Text) = "" Then
                limitaDist = 0.7
            Else
                limitaDist = cmbRefinar.Text
                If limitaDist <= 95 And limitaDist >= 70 Then
                    limitaDist = limitaDist / 100
                Else
                    limitaDist = 0.7
                End If
            End If
            If inclin > limitaDist Then
                cnt += 1 'conta inclinações semelhantes
                'posicao horizontal
                Dim x1, x2 As Single
                x1 = arrSeqSorteio(mm)
                x2 = arrSeqSorteio(mm + numModel - 1)
                x1 -= 1.5
                x2 += 1.5
            End If
        Next

        lblEncontrados.Text = cnt
    End Sub
    ''' <summary>
    ''' After Load, a new point count redraws the current number, using the combo's size for the
    ''' model band through the one-shot cliqueCmbPontos flag. It also resets the clone count shown.
    ''' </summary>
    Private Sub cmbPontos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPontos.SelectedIndexChanged
        If formLoading Then
            Exit Sub
        Else
            lblEncontrados.Text = "0"
            cliqueCmbPontos = True
            ObterPerformance(dezenaSelecionada)
        End If
    End Sub

    ''' <summary>
    ''' Stores, for each number, the perpendicular distance from the projected next point to the
    ''' regression line, halved. The point is column arrResultado.Length + 1 at count + 1, on the
    ''' doubled y scale. For slope 0.2, intercept 0 and the point (31, 8), |6.2 - 8| / √1.04 ≈
    ''' 1.765, stored as about 0.88.
    ''' </summary>
    Private Sub DistanciaPontoRetaMediana(ByVal arrSeqSorteio As ArrayList, ByVal arrNumVezes As ArrayList, ByVal strDez As String)
        Dim slope, intercept, x, y As Single
        Dim arr1 As ArrayList

        Dim intDez As Integer
        Dim dist As Single

        intDez = CInt(strDez) - 1
        Dim xPonto As Integer = arrResultado.Length + 1
        Dim yPonto As Integer = 2 * (arrNumVezes.Count + 1)

        'RetaMediana
        arr1 = RegressaoOrdinaria(arrSeqSorteio, arrNumVezes)
        slope = arr1(1)     'declive da reta
        intercept = arr1(0)
        'computes the distance between a point and the reta
        x = xPonto * slope - yPonto + intercept
        y = slope * slope + 1
        y = Math.Sqrt(y)
        x = x / y
        If x < 0 Then x *= -1
        dist = x / 2

        arrDistanciaPontoReta.SetValue(dist, intDez)
    End Sub

    Private Sub btnAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shows the named help file with Label1 as the parent control.
        Help.ShowHelp(Label1, "megamax.chm")
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Replaces the chart image and g for a new draw, and lays out the panels around it again. The
    ''' width is arrResultado.Length + 19 pixels, so each draw number has its own x pixel and there
    ''' is room past the projected column. The height is 2 pixels per occurrence of the value from
    ''' NumVezesDezenaMaisSaiu, plus 10. If that value is 0, the method returns after removing the
    ''' old image and leaves g as it was.
    ''' </summary>
    Private Sub DesenharPictureContainer()
        Dim nVezes As Integer
        'destroy picture containing sampled image 
        If Not (picPerformance.Image Is Nothing) Then
            ' The previous bitmap is disposed before a new one is made.
            picPerformance.Image.Dispose()
            picPerformance.Image = Nothing
        End If

        picPerformance.Width = arrResultado.Length - 1 + 20
        nVezes = NumVezesDezenaMaisSaiu()
        If nVezes = 0 Then
            Exit Sub
        End If

        '________________GRÁFICO___________

        picPerformance.Height = 2 * nVezes + 10
        pnlAbcissa.Top = picPerformance.Top + picPerformance.Height
        pnlStrSorteio.Top = pnlAbcissa.Top + pnlAbcissa.Height
        pnlGrafico.Height = picPerformance.Top + picPerformance.Height + pnlAbcissa.Height + pnlStrSorteio.Height + 20
        pnlDown.Top = pnlGrafico.Top + pnlGrafico.Height + 5

        bmp = New System.Drawing.Bitmap(picPerformance.Width, picPerformance.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)

        'draw in picPerformance as the sampled bitmap image container 
        picPerformance.Image = bmp
        ' The old Graphics targets the disposed bitmap, so it is disposed and a new one is created
        ' on the new bitmap before any helper draws.
        If g IsNot Nothing Then
            g.Dispose()
        End If
        g = Graphics.FromImage(bmp)
        g.Clear(Color.White)

    End Sub
    ''' <summary>
    ''' Disposes every axis label from the previous draw, on both axes. It then draws a vertical
    ''' grid line every 10 draws, drawn red and labelled in pnlAbcissa every 50, plus a grey line at
    ''' the projected column. With 137 result lines, lines fall at 0 to 130 and labels at 0, 50 and
    ''' 100.
    ''' </summary>
    Private Sub DesenharLinhasVerticais()
        Dim myPenGrade As New Pen(Color.LightGray, 1)
        Dim myPenReta As New Pen(Color.Red, 1)
        Dim j, barrX, xImage As Integer

        For Each lblAntigo As Label In arrLblEixos
            lblAntigo.Dispose()
        Next
        arrLblEixos.Clear()

        j = picPerformance.Height
        For barrX = 0 To arrResultado.Length Step 10
            Dim p(1) As System.Drawing.Point
            p(0) = New System.Drawing.Point(barrX, 0)
            p(1) = New System.Drawing.Point(barrX, j)
            Dim arrXY1 = p
            If barrX Mod 50 = 0 Then
                g.DrawLines(myPenReta, arrXY1)
                Dim lblNumSorteio As New Label
                lblNumSorteio.BorderStyle = BorderStyle.None
                lblNumSorteio.Text = barrX
                lblNumSorteio.BackColor = picPerformance.BackColor
                '_____________________________
                lblNumSorteio.TextAlign = ContentAlignment.TopCenter
                lblNumSorteio.AutoSize = True
                xImage = picPerformance.Height + picPerformance.Top
                lblNumSorteio.Location = New Point(barrX, 0)
                lblNumSorteio.Visible = True
                lblNumSorteio.BringToFront()

                pnlAbcissa.Controls.Add(lblNumSorteio)
                arrLblEixos.Add(lblNumSorteio)
            Else
                g.DrawLines(myPenGrade, arrXY1)

            End If
        Next

        Dim p1(1) As System.Drawing.Point
        p1(0) = New System.Drawing.Point(arrResultado.Length, 0)
        p1(1) = New System.Drawing.Point(arrResultado.Length, j)
        Dim arrXY2 = p1

        Dim tamanho As Integer
        tamanho = arrResultado.Length + 1
        Dim p2(1) As System.Drawing.Point
        p2(0) = New System.Drawing.Point(tamanho, 0)
        p2(1) = New System.Drawing.Point(tamanho, j)
        Dim arrXY3 = p2
        g.DrawLines(myPenGrade, arrXY3)
        myPenGrade.Dispose()
        myPenReta.Dispose()

    End Sub
    ''' <summary>
    ''' Plots a 3-pixel dot for each occurrence at x = draw number and y = picture height - 2 ×
    ''' count (the top of the ellipse). It then adds a red dot one column past the last result and
    ''' one count above the total, for the hypothetical next occurrence.
    ''' </summary>
    Private Sub DesenharPontos(ByVal arrSeqSorteio As ArrayList, ByVal arrNumVezes As ArrayList)
        Dim barrY As Integer
        Dim numA, numint As Integer
        Dim myBrush As New SolidBrush(System.Drawing.Color.Black)
        Dim myBrushLastPoint As New SolidBrush(System.Drawing.Color.Red)

        For barrY = 0 To arrSeqSorteio.Count - 1
            numA = arrSeqSorteio(barrY)
            numint = picPerformance.ClientSize.Height - 2 * CInt(arrNumVezes(barrY))
            g.FillEllipse(myBrush, numA - 1.5F, numint, 3, 3)

            ' DESENHAR OS PONTOS FINAIS
            If barrY = arrSeqSorteio.Count - 1 Then
                numA = arrResultado.Length + 1
                numint = picPerformance.ClientSize.Height - 2 * (arrNumVezes.Count + 1)
                g.FillEllipse(myBrushLastPoint, numA - 1.5F, numint, 3, 3)

            End If
        Next
        myBrush.Dispose()
        myBrushLastPoint.Dispose()
    End Sub
    ''' <summary>
    ''' Draws the RegressaoOrdinaria line from the point where it meets count 0 on the bottom edge
    ''' (x = -intercept / slope, with yoScaleA left at 0) to the last result column. Y is flipped,
    ''' so pixel = height - value. For slope 0.2, intercept 0, height 100 and 137 results, the line
    ''' runs from (0, 100) to (137, 72.6).
    ''' </summary>
    Private Sub DesenharReta(ByVal arrSeqSorteio As ArrayList, ByVal arrNumVezes As ArrayList)
        Dim xScale As Single
        Dim coordX, coordY, coordXA, coordYA As Single
        Dim myPenEixoZ1 As New Pen(Color.FromArgb(128, Color.Gray), 1)
        Dim arrXY As ArrayList
        Dim yoScale As Single

        arrXY = RegressaoOrdinaria(arrSeqSorteio, arrNumVezes)
        xScale = arrXY(1)
        yoScale = arrXY(0)

        'computes graph significant coordinates
        coordX = -1 * yoScale / xScale
        Dim yoScaleA As Single
        coordY = picPerformance.ClientSize.Height - yoScaleA

        coordXA = arrResultado.Length
        coordYA = xScale * coordXA + yoScale
        coordYA = picPerformance.ClientSize.Height - coordYA
        g.DrawLine(myPenEixoZ1, coordX, coordY, coordXA, coordYA)
        myPenEixoZ1.Dispose()
    End Sub
    ''' <summary>
    ''' Shades the model band from 1.5 pixels left of occurrence index Count - (numPontos - 1) to
    ''' 1.5 pixels right of the projected column. The band covers numPontos - 1 real dots plus the
    ''' projected one; with 20 occurrences and size 5 it starts at index 16. At least numPontos - 1
    ''' occurrences are needed.
    ''' </summary>
    Private Sub DesenharBarraModelo(ByVal arrSeqSorteio As ArrayList, ByVal numPontos As Integer)

        Dim eixoX, eixoY As Single
        Dim barrX As Integer
        Dim myBrushModelo As New SolidBrush(Color.FromArgb(120, Color.Violet))
        Dim fonte As Font
        Dim myRectangle As RectangleF
        Dim myBrushStr As SolidBrush
        Dim str As Label
        eixoX = arrResultado.Length + 1
        barrX = arrSeqSorteio.Count
        barrX = barrX - numPontos + 1
        eixoY = arrSeqSorteio(barrX)
        eixoY -= 1.5
        eixoX += 1.5
        myRectangle = New RectangleF(eixoY, 0, eixoX - eixoY, picPerformance.Height)
        g.FillRectangle(myBrushModelo, myRectangle)
        fonte = New Font("Courier New", 7, FontStyle.Regular)
        myBrushStr = New SolidBrush(Color.Black)
        str = New Label
        str.Text = "MODELO"
        ' The Label only carries the text; its letters are joined with line breaks so that
        ' DrawString stacks them, written at y = 100.
        str.Text = String.Join(Environment.NewLine, Array.ConvertAll(str.Text.ToCharArray(), Function(z As Char) z.ToString))
        g.DrawString(str.Text, fonte, myBrushStr, eixoY, 100)
        myBrushModelo.Dispose()
        fonte.Dispose()
        myBrushStr.Dispose()

    End Sub
    ''' <summary>
    ''' Shades the earlier windows that match the model when a one-shot flag asks for it, and shows
    ''' their count in lblEncontrados. numPontos is the stored arrNumModelo size, the same size the
    ''' analyses use, so each band spans exactly one analysed window. If both flags are set, both
    ''' passes run and the second count replaces the first.
    ''' </summary>
    Private Sub DesenharClones(ByVal arrSeqSorteio As ArrayList, ByVal arrNumVezes As ArrayList, ByVal dezena As String, ByVal numPontos As Integer)

        Dim myBrushSejaCalota, myBrushSelected, myBrushDistMedia, myBrushStr As SolidBrush
        Dim str As Label
        Dim eixoX, eixoY As Single
        Dim eixoY1, eixoX1 As Single
        Dim idx, barrX As Integer
        Dim coordX, coordXA, coordYA As Single
        Dim myRectangle As RectangleF

        myBrushSejaCalota = New SolidBrush(Color.FromArgb(130, Color.LightBlue))
        myBrushSelected = New SolidBrush(Color.FromArgb(90, Color.LightGray))
        myBrushDistMedia = New SolidBrush(Color.FromArgb(90, Color.Violet))
        Dim fonte As Font
        fonte = New Font("Courier New", 7, FontStyle.Regular)
        myBrushStr = New SolidBrush(Color.Black)

        If getPadrao Then
            getPadrao = False
            lblEncontrados.Text = ""

            AnalisePadrao(arrSeqSorteio, arrNumVezes, dezena)
            coordX = arrInclinacaoPadrao(0)
            Dim count As Integer
            count = 0
            ' Slope pass: entry idx is the window starting at arrSeqSorteio(idx - 1). A slope
            ' within 0.01 of the model slope at index 0 marks a clone, which is shaded grey from
            ' its first draw to its last.
            For idx = 1 To arrInclinacaoPadrao.Count - 1
                coordYA = arrInclinacaoPadrao(idx)
                coordXA = coordYA - coordX
                If coordXA < 0 Then
                    coordXA *= -1
                End If
                If coordXA <= 0.01 Then
                    count += 1
                    eixoX = arrSeqSorteio(idx - 1)
                    eixoY = arrSeqSorteio(idx - 1 + numPontos - 1)
                    eixoX -= 1.5
                    eixoY += 1.5
                    myRectangle = New RectangleF(eixoX, 0, eixoY - eixoX, picPerformance.Height)
                    g.FillRectangle(myBrushSelected, myRectangle)
                    str = New Label
                    str.Text = "CLONE"
                    str.Text = String.Join(Environment.NewLine, Array.ConvertAll(str.Text.ToCharArray(), Function(y As Char) y.ToString))
                    Try
                        g.DrawString(str.Text, fonte, myBrushStr, eixoX, 100)
                    Catch ex As Exception

                    End Try
                End If
            Next
            lblEncontrados.Text = count
        End If

        If getPadraoDistancia Then
            getPadraoDistancia = False
            lblEncontrados.Text = ""

            AnalisePadraoDistancia(arrSeqSorteio, arrNumVezes, dezena)
            Dim refinar As Single

            eixoY = arrResultado.Length + 1
            idx = arrSeqSorteio.Count
            idx = idx - numPontos + 1
            eixoX = arrSeqSorteio(idx)
            eixoX -= 1.5
            eixoY += 1.5
            Dim count As Integer
            count = 0
            ' Distance pass: entry barrX is the window starting at arrSeqSorteio(barrX). It is
            ' shaded light blue when its score is strictly above the threshold.
            For barrX = 0 To arrDistanciaPadrao.Count - 1
                coordYA = arrDistanciaPadrao(barrX)
                If Trim(cmbRefinar.Text) = "" Then
                    refinar = 0.7
                Else
                    refinar = cmbRefinar.Text
                    If refinar <= 95 And refinar >= 70 Then
                        refinar = refinar / 100
                    Else
                        refinar = 0.7
                    End If
                End If
                If coordYA > refinar Then
                    count += 1
                    eixoY1 = arrSeqSorteio(barrX)
                    eixoX1 = arrSeqSorteio(barrX + numPontos - 1)
                    eixoY1 -= 1.5
                    eixoX1 += 1.5
                    myRectangle = New RectangleF(eixoY1, 0, eixoX1 - eixoY1, picPerformance.Height)
                    g.FillRectangle(myBrushSejaCalota, myRectangle)
                    str = New Label
                    str.Text = "CLONE"
                    str.Text = String.Join(Environment.NewLine, Array.ConvertAll(str.Text.ToCharArray(), Function(x As Char) x.ToString))
                    Try
                        g.DrawString(str.Text, fonte, myBrushStr, eixoY1, 100)
                    Catch ex As Exception

                    End Try
                End If
            Next
            lblEncontrados.Text = count
        End If

        myBrushSejaCalota.Dispose()
        myBrushSelected.Dispose()
        myBrushDistMedia.Dispose()
        myBrushStr.Dispose()
        fonte.Dispose()
    End Sub
    Private Sub Button1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPosHscroll.GotFocus
        ' btnPosHscroll sits off-screen, so moving focus onto it only triggers this scroll.
        PosicionarGrafico()
    End Sub
    ''' <summary>
    ''' Scrolls pnlGrafico to its right end so the latest draws and the projected column are
    ''' visible. Point(Integer) takes X from the low 16 bits and Y from the high 16 bits, so a
    ''' positive pos under 65536 gives (pos, 0). A picture width of 157, a 30-pixel axis panel and a
    ''' 120-pixel chart panel give pos 72.
    ''' </summary>
    Private Sub PosicionarGrafico()
        Dim pos As Integer
        pos = picPerformance.Width + pnlOrdenada.Width + 5 - pnlGrafico.Width
        pnlGrafico.AutoScrollPosition = New Point(pos)
    End Sub

    Private Sub lblEncontrados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEncontrados.Click

    End Sub

    Private Sub btnSobre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSobre.Click
        ' Opens the named help file with the form as the parent.
        Help.ShowHelp(Me, "megaAnalise.chm")
    End Sub
End Class

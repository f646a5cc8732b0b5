''' <summary>
''' Shows the dezenas 01 to 60 as clickable labels beside a grid of per-dezena statistics, and lets
''' the user pick dezenas by hand or have a set picked automatically. The only record of a selection
''' is the label color: black with white text means chosen, and intNumDezemas and lblNumDezenas
''' mirror the count. The automatic path scores each dezena from arrTotalPontosMaisClones456, a
''' priority band based on how often it was drawn, and its point-to-line distance, then blackens the
''' quantasDezenas best. Accepting copies the text of every black label into arrNumFromPrognostico
''' and hands control to frmMainFlow, so the labels created on Load must exist before any button
''' runs.
''' </summary>
Public Class frmPrognosticoNew

    'Varíaveis que serÃo acessadas pela classe de stress / degradação
    Public intNumDezemas As Integer = 0

    'Array com total de pontos do Dezena x 55 + Distância de reta x 15
    Public arrTotalPontosClones(59) As Integer
    Public arrTotalPontosClonesSort(59) As Integer

    'Array com dezenas sorteadas em ordem decrecente de pontuação do Dezena x 55 + Dist.Dezena->reta x 15
    Public arrDezPontoCloneSort(59) As Integer
    Public arrDezPontoCloneSortRec(59) As Integer

    'Array de Dezenas com distância de Dezenas->Reta
    Public arrDezDistanciaPontoRetaSort(59) As Integer

    Public arrLstDezTemp As New ArrayList
    Public arrLstSorteiosTemp As New ArrayList
    Public arrDezTemp(59) As Integer

    'Array com o total de vêzes dos resultados das distâncias
    Public arrTotalIndex(59) As Integer

    Public arrLstAME As New ArrayList

#Region "Carrega lblN no Prognos e Seleciona Dezena Manualmente"
    ''' <summary>
    ''' The grid is configured before PreencherGrid adds rows, because Rows.Add relies on the five
    ''' columns existing.
    ''' </summary>
    Private Sub frmPrognosticoNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ConfigurarGridPrognostico()

        Dim intLoop1, intLoop2, intLeft, intTop As Integer

        intTop = 5
        Dim lblNAtu As Integer = 0

        ' Six rows of ten labels give dezenas 1 to 60, with each row 30 pixels lower and each
        ' label lblM.Width + 3 pixels right of the previous one.
        For intLoop1 = 0 To 5
            intLeft = 5
            intTop = (5 + intLoop1 * 30)
            For intLoop2 = 0 To 9
                Dim lblN As New Label()

                lblNAtu += 1

                ' Zero-padded text, e.g. "07", is what the other methods match against with
                ' Format(n, "0#") and parse back with CInt.
                lblN.Text = Format(lblNAtu, "0#")
                lblN.Left = intLeft
                lblN.Top = intTop
                lblN.Width = lblM.Width
                lblN.Font = lblM.Font
                intLeft = (intLeft + (lblN.Width + 3))
                lblN.BorderStyle = BorderStyle.Fixed3D
                lblN.TextAlign = ContentAlignment.MiddleCenter
                lblN.Cursor = Cursors.Hand
                lblN.BackColor = Color.White

                'Adiciona um Mouse Down para cada lblN
                pnlN.Controls.Add(lblN)
                AddHandler lblN.MouseDown, AddressOf lblNMouseDown

            Next
        Next

        'Ajusta Panel dos botões
        intTop = 185
        ' Bottom-aligns pnlButton with pnlN, 5 pixels above its lower edge, and places it 5 pixels
        ' to its right.
        pnlButton.Top = pnlN.Height + pnlN.Top - pnlButton.Height - 5
        pnlButton.Left = pnlN.Left + pnlN.Width + 5

        PreencherGrid()

    End Sub

#Region "Mouse Down nos Números (LblN)"

    ''' <summary>
    ''' Only White counts as unselected, so a click on a label of any other color turns it white and
    ''' lowers the count.
    ''' </summary>
    Private Sub lblNMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim clicklblN As New Label
        clicklblN = DirectCast(sender, Label)

        If clicklblN.BackColor.Equals(Color.White) Then
            clicklblN.BackColor = Color.Black
            clicklblN.ForeColor = Color.White
            intNumDezemas += 1
            lblNumDezenas.Text = intNumDezemas
        Else
            clicklblN.BackColor = Color.White
            clicklblN.ForeColor = Color.Black
            intNumDezemas -= 1
            lblNumDezenas.Text = intNumDezemas
        End If

    End Sub

#End Region

#End Region

#Region "Preenchimento no Grid"
    ''' <summary>
    ''' Adds one grid row per element of arrNumClones, with dezena = index + 1, and sums the model
    ''' and clone counts into arrTotalPontosClones at the same index, e.g. 12 model points and 3
    ''' clones give 15 at index 0.
    ''' </summary>
    Private Sub PreencherGrid()

        'Limpa array
        Array.Clear(arrTotalPontosClones, 0, 60)

        Dim intLoop As Integer = 0

        For intLoop = 0 To arrNumClones.Length - 1
            Dim intDez As Integer = intLoop + 1
            Dim intNumModelo As Integer = arrNumModelo(intLoop)
            Dim intNumClones As Integer = arrNumClones(intLoop)

            Dim intTotalPontos As Integer = intNumModelo + intNumClones
            arrTotalPontosClones.SetValue(intTotalPontos, intLoop)

            Dim intNumSorteio As Integer = CInt(arrNumVezesDezSaiu.GetValue(intLoop))

            Dim sngDistanciaDezReta As Single = CSng(arrDistanciaPontoReta.GetValue(intLoop))

            ' Format returns a string with at most two decimals, which is converted back to
            ' Single, so 3.456 reaches the grid as 3.46.
            sngDistanciaDezReta = Format(sngDistanciaDezReta, "#0.0#")

            dgvPrognostico.Rows.Add(intDez, intNumModelo, intNumClones, sngDistanciaDezReta, intNumSorteio)
        Next

    End Sub


    ''' <summary>
    ''' Ranks dezenas by combining two orderings, then keeps at most six from each third of the
    ''' draw-count ranking in arrLstAME and repaints the labels to match. Both arguments must hold
    ''' at least 60 dezenas.
    ''' </summary>
    Private Sub MelhoresDezenasPrognostico(ByVal arrDezDist As Array, ByVal arrDezPont As Array)

        Dim arrDezDistSort(59) As Integer
        Array.Copy(arrDezDist, arrDezDistSort, 60)

        Dim arrDezPontSort(59) As Integer
        Array.Copy(arrDezPont, arrDezPontSort, 60)

        Dim arrDezPontTemp(59) As Integer

        Dim arrDezTemp(59) As Integer

        Dim intDez As Integer
        Dim intDezDist As Integer
        Dim intDezDist2 As Integer
        Dim intIndex As Integer
        ' For each dezena in the point ordering, its position there is added to its position in
        ' the distance ordering and stored in arrTotalIndex at the point position.
        For intLoop As Integer = 0 To 59

            intDez = arrDezPontSort.GetValue(intLoop) 'Dezena do ponto
            intIndex = intLoop
            For intLoop2 = 0 To 59
                intDezDist2 = arrDezDistSort.GetValue(intLoop2)

                If intDezDist2 = intDez Then
                    ' For example, a dezena at position 2 in the point list and position 5 in the
                    ' distance list gets 7; a lower sum means better in both.
                    intDezDist = intIndex + intLoop2
                    arrTotalIndex.SetValue(intDezDist, intLoop)
                    Exit For
                End If
            Next
        Next

        ' Sorts the point-ordered dezenas by position sum, ascending, carrying them along as
        ' items; the field arrTotalIndex is left sorted too.
        Array.Sort(arrTotalIndex, arrDezPontSort)
        Array.Copy(arrDezPontSort, arrDezPontTemp, 60)

        For intLoop3 = 0 To 59
            arrDezTemp.SetValue(intLoop3 + 1, intLoop3)
        Next


        Dim arrNumVezesDezSort(59) As Integer
        Dim intNumSorteio As Integer
        For intLoop = 0 To 59
            intNumSorteio = arrNumVezesDezSaiu.GetValue(intLoop)
            arrNumVezesDezSort.SetValue(intNumSorteio, intLoop)
        Next
        Dim ReverseComparer As New ReverseComparer
        ' Puts dezenas 1 to 60 in descending order of how often each was drawn, so a position in
        ' arrDezTemp is a draw-count rank.
        Array.Sort(arrNumVezesDezSort, arrDezTemp, ReverseComparer)

        Dim intDezenas1 As Integer = 6
        Dim intDezenas2 As Integer = 6
        Dim intDezenas3 As Integer = 6

        Dim lstDezenas1 As New ArrayList
        Dim lstDezenas2 As New ArrayList
        Dim lstDezenas3 As New ArrayList

        Dim intGrupo As Integer
        Dim intPosicao As Integer

        ' Walks dezenas best position sum first and looks up each one's draw-count rank, so each
        ' third's list fills with its best-ranked dezenas first.
        For intLoop4 As Integer = 0 To 59

            intDez = arrDezPontTemp.GetValue(intLoop4)

            For intLoop5 As Integer = 0 To 59

                intDezDist = arrDezTemp.GetValue(intLoop5)

                If intDezDist = intDez Then

                    intPosicao = intLoop5

                    ' Ranks 0-19, 20-39 and 40-59 are the most, middle and least drawn thirds; a
                    ' dezena is dropped once its third already holds six.
                    If intPosicao >= 0 AndAlso intPosicao <= 19 Then
                        If lstDezenas1.Count < intDezenas1 Then
                            lstDezenas1.Add(intDezDist)
                        End If
                    ElseIf intPosicao >= 20 AndAlso intPosicao <= 39 Then
                        If lstDezenas2.Count < intDezenas2 Then
                            lstDezenas2.Add(intDezDist)
                        End If
                    ElseIf intPosicao >= 40 AndAlso intPosicao <= 59 Then
                        If lstDezenas3.Count < intDezenas3 Then
                            lstDezenas3.Add(intDezDist)
                        End If
                    End If

                End If

            Next

        Next

        ' arrLstAME receives the first third's picks, then the second's, then the third's.
        arrLstAME.Clear()
        For intLoop6 As Integer = 0 To lstDezenas1.Count - 1
            arrLstAME.Add(lstDezenas1.ITEM(intLoop6))
        Next
        For intLoop7 As Integer = 0 To lstDezenas1.Count - 1
            arrLstAME.Add(lstDezenas2.ITEM(intLoop7))
        Next
        For intLoop8 As Integer = 0 To lstDezenas1.Count - 1
            arrLstAME.Add(lstDezenas3.ITEM(intLoop8))
        Next

        Dim intContNLbl As Integer = 0
        Dim intNLbl As Boolean
        Dim intContDez As Integer = 0
        intNumDezemas = 0
        lblNumDezenas.Text = "00"
        Dim lblPrognos As New Label
        For Each clControl As Object In pnlN.controls
            If clControl.GetType().Equals(lblPrognos.GetType()) Then
                lblPrognos = DirectCast(clControl, Label)
                ' Label text such as "07" is parsed to 7 so it equals the Integer values stored in
                ' arrLstAME.
                intNLbl = arrLstAME.Contains(CInt(lblPrognos.Text))
                If intNLbl Then 'Seleciona
                    lblPrognos.BackColor = Color.Black
                    lblPrognos.ForeColor = Color.White
                Else 'Retorna ao estado normal

                    lblPrognos.BackColor = Color.White
                    lblPrognos.ForeColor = Color.Black
                End If
            End If

            intContDez += 1

        Next

        ' Shows the sum of the three limits, 6 + 6 + 6 = 18.
        lblNumDezenas.Text = intDezenas1 + intDezenas2 + intDezenas3

    End Sub
#End Region

#Region "Cria Prognóstico Automático"

    Private Sub btnAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAjuda.Click
        Help.ShowHelp(Me, "megaPrognostico.chm")
    End Sub

    ''' <summary>
    ''' Collects the text of every black label, e.g. "07", in panel order, into
    ''' arrNumFromPrognostico.
    ''' </summary>
    Private Sub btnAceitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceitar.Click

        arrNumFromPrognostico.Clear()

        Dim lblTemp As New Label()
        For Each ClControl As Object In pnlN.Controls
            If ClControl.GetType().Equals(lblTemp.GetType()) Then
                lblTemp = DirectCast(ClControl, Label)
                Dim lblColor As Color = lblTemp.BackColor
                If lblColor.Equals(Color.Black) = True Then
                    arrNumFromPrognostico.Add(lblTemp.Text)
                End If

            End If

        Next

        ' Fewer than six chosen clears the list again so no partial selection is left for the main
        ' form.
        If arrNumFromPrognostico.Count < 6 Then
            arrNumFromPrognostico.Clear()
            MsgBox("Por favor, selecione 6 ou mais Dezenas," & Chr(13) & _
                Chr(10) & "ou, clique -Criar Prognóstico-.", _
                MsgBoxStyle.Information, _
                "Dezenas insuficientes...")
        Else
            ' The list is complete before this form closes and frmMainFlow reads it.
            frmChart.Close()
            Me.Close()
            frmMainFlow.PreencherDezenasFromPrognostico()
        End If

    End Sub

    Private Sub btnCriarPrognostico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCriarPrognostico.Click

        ' TopMost is dropped while frmInput is shown modally so the dialog can appear above this
        ' form, then restored.
        TopMost = False
        frmInput.ShowDialog()
        TopMost = True

        'Limpa seleção manual, antes de iniciar criação do prognóstico automático
        btnLimparDezenas.PerformClick()

        ' Starts as 1..60 so the sort below yields dezenas in descending draw-count order, paired
        ' with arrNumVez.
        Dim arrDezenas(59) As Integer 'Dezenas de 1 a 60
        For intLoop = 0 To 59
            arrDezenas.SetValue(intLoop + 1, intLoop)
        Next

        'Dezenas dispostas em ordem descrecente do número de vêzes que saiu
        Dim arrNumVez(59) As Integer 'Número de vezes que o dezena estáá ordem
        For intLoop = 0 To 59
            Dim intNumVez As Integer = arrNumVezesDezSaiu.GetValue(intLoop)
            arrNumVez.SetValue(intNumVez, intLoop)
        Next
        Dim ReverseComparer As New ReverseComparer
        Array.Sort(arrNumVez, arrDezenas, ReverseComparer)

        'Array com valores para distâncias dez->reta Invertido com valores para o número de vêzes
        Dim arrDezDistaSort(59) As Single
        ' For each dezena d = intLoop + 1, finds its draw-count rank intLoop2 and computes its
        ' score at index d - 1.
        For intLoop As Integer = 0 To 59

            For intLoop2 As Integer = 0 To 59
                Dim intDeznVez As Integer = Convert.ToInt32(arrDezenas.GetValue(intLoop2))
                Dim intPontoPriorit As Integer = 0

                If (intLoop + 1) = intDeznVez Then
                    ' Priority points by band of ten ranks: 6, 5, 4, 2, 3 and 5 from most drawn to
                    ' least drawn.
                    Select Case intLoop2
                        Case 0 To 9 '1(8)-10(17)
                            intPontoPriorit = 6
                        Case 10 To 19 '11(19)-20(33)
                            intPontoPriorit = 5
                        Case 20 To 29 '21(30)-30(40)
                            intPontoPriorit = 4
                        Case 30 To 39 '31(26)-40(34)
                            intPontoPriorit = 2
                        Case 40 To 49 '41(11)-50(27)
                            intPontoPriorit = 3
                        Case 50 To 59 '51(31)-60(11)
                            intPontoPriorit = 5
                    End Select

                    Dim sngDistanciaDezReta As Single = Convert.ToSingle(arrDistanciaPontoReta.GetValue(intLoop))
                    Dim intTotalPontosMaisClones456 As Integer = Convert.ToInt32(arrTotalPontosMaisClones456.GetValue(intLoop))
                    ' Score = arrTotalPontosMaisClones456 + priority - distance; e.g. rank index
                    ' 11 gives 5, so 40 + 5 - 2.6 = 42.4.
                    arrDezDistaSort.SetValue(intTotalPontosMaisClones456 + intPontoPriorit - sngDistanciaDezReta, intLoop)

                    Exit For
                End If

            Next

        Next

        ' arrDezenas is still in draw-count order; resetting it to 1..60 pairs each score at index
        ' d - 1 with dezena d before sorting.
        For intLoop3 As Integer = 0 To 59
            arrDezenas.SetValue(intLoop3 + 1, intLoop3)
        Next
        ' This sorts by descending score, with the dezenas carried along. Array.Sort is not
        ' stable, so dezenas whose scores are equal may come out in any order.
        Array.Sort(arrDezDistaSort, arrDezenas, ReverseComparer)

        ' quantasDezenas sets how many of the top-scored dezenas are marked.
        Dim intNumeroMaxNum As Integer = quantasDezenas

        Dim intContadorFinal As Integer = 0

        intNumDezemas = intNumeroMaxNum
        lblNumDezenas.Text = Format(intNumeroMaxNum, "0#")

        Dim strNumeroComoString As String
        ' Blackens labels in descending score order, stopping once intNumeroMaxNum are marked; a
        ' value of 0 never matches the count after increments, so all 60 get marked.
        For intContador As Integer = 0 To arrDezenas.Length - 1
            Dim intNumeroAtual As Integer = Convert.ToInt32(arrDezenas.GetValue(intContador))
            strNumeroComoString = Format(intNumeroAtual, "0#")

            Dim lblTemp As New Label()
            For Each ClControl As Object In pnlN.Controls
                If ClControl.GetType().Equals(lblTemp.GetType()) Then
                    lblTemp = DirectCast(ClControl, Label)

                    If lblTemp.Text = strNumeroComoString Then
                        lblTemp.BackColor = Color.Black
                        lblTemp.ForeColor = Color.White
                        intContadorFinal = intContadorFinal + 1
                        Exit For
                    End If

                End If
            Next

            If intContadorFinal = intNumeroMaxNum Then
                Exit For
            End If
        Next

        ' Accepting is possible only after an automatic prognosis; btnLimparDezenas_Click disables
        ' it again.
        pnlNumDezenas.Visible = True
        btnAceitar.Enabled = True

    End Sub

#End Region

#Region "Limpa Dezenas"

    ''' <summary>
    ''' Returns every label to white, zeroes the count and hides the count panel;
    ''' btnCriarPrognostico_Click runs this first via PerformClick.
    ''' </summary>
    Private Sub btnLimparDezenas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimparDezenas.Click
        pnlNumDezenas.Visible = False
        intNumDezemas = 0
        lblNumDezenas.Text = "00"
        btnAceitar.Enabled = False

        Dim lblPrognos As New Label()
        For Each ClControl As Object In pnlN.Controls
            If ClControl.GetType().Equals(lblPrognos.GetType()) Then
                lblPrognos = DirectCast(ClControl, Label)
                lblPrognos.BackColor = Color.White
                lblPrognos.ForeColor = Color.Black
            End If
        Next

        ' The accepted list is emptied too, so only a later btnAceitar_Click refills it.
        arrNumFromPrognostico.Clear()
    End Sub

#End Region 

#Region "Configuração do Grid Prognóstico"

    ''' <summary>
    ''' Sets up the five columns that PreencherGrid fills, in the order dezena, model points,
    ''' clones, distance, times drawn.
    ''' </summary>
    Private Sub ConfigurarGridPrognostico()

        'Define a coluna de contagem
        dgvPrognostico.ColumnCount = 5

        'Header Style | Estilo do Cabeçalho
        Dim estiloItens As DataGridViewCellStyle = dgvPrognostico.ColumnHeadersDefaultCellStyle
        estiloItens.BackColor = Color.DarkBlue
        estiloItens.ForeColor = Color.White
        estiloItens.Font = New Font(dgvPrognostico.Font, FontStyle.Bold)
        ' Only the local reference is dropped; the style object stays attached to the grid
        ' headers.
        estiloItens = Nothing

        'Master | Geral
        With dgvPrognostico
            .RowHeadersVisible = False

            'Cabeçalho do grid
            .Columns(0).Name = "Dezenas"
            .Columns(1).Name = "Núm.de Pontos no Modelo"
            .Columns(2).Name = "Clones Encontrados"
            .Columns(3).Name = "Distância Ponto->Reta"
            .Columns(4).Name = "Núm.de Vêzes Sorteada"

            'Altura e Largura do Grid
            Dim DGVWidth As Integer
            DGVWidth = dgvPrognostico.Width
            ' Widths are fractions of the grid width at this moment, 0.94 in total, so later
            ' resizing does not rescale them.
            .Columns(0).Width = CInt(0.16 * DGVWidth)
            .Columns(1).Width = CInt(0.2 * DGVWidth)
            .Columns(2).Width = CInt(0.18 * DGVWidth)
            .Columns(3).Width = CInt(0.2 * DGVWidth)
            .Columns(4).Width = CInt(0.2 * DGVWidth)

            'Ordena pelo header informado
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            ' Each Sort call replaces the previous one, so column 4 ends up as the grid's sort
            ' column.
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
            .Sort(.Columns(4), System.ComponentModel.ListSortDirection.Ascending)

            'Estilo fonte
            .Columns(0).DefaultCellStyle.Font = New Font(dgvPrognostico.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(0).DefaultCellStyle.BackColor = Color.Azure
            .AllowUserToResizeRows = False
            .AllowUserToResizeColumns = True

            'Trava grid para editar as células | Cell | Célula
            .EditMode = DataGridViewEditMode.EditProgrammatically
            ' Cells change only from code, and one whole row at a time is selectable.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False


        End With

    End Sub

#End Region

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Passed to Array.Sort(keys, items, comparer) so keys come out largest first while the items
    ''' array is reordered with them.
    ''' </summary>
    Public Class ReverseComparer
        Implements System.Collections.IComparer

        ''' <summary>
        ''' Values are compared as Double, so Single scores keep their fractional part. For
        ''' example, 42.4 ranks above 41.6.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) _
        As Integer Implements System.Collections.IComparer.Compare
            ' Compare y and x in reverse order.
            Return CDbl(y).CompareTo(CDbl(x))
        End Function
    End Class
End Class

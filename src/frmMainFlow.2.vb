Imports System.Math
Imports System.Threading

Partial Public Class frmMainFlow
    Inherits System.Windows.Forms.Form

#Region "Methods From designer form - frmMain_Load, etc..."

    ''' <summary>
    ''' Runs once when the form opens. GetCommandLineArgs puts the program path at index 0, so at
    ''' least three entries are needed: index 1 sets serialValido and index 2 is the click counter.
    ''' Missing arguments, or an index-1 value other than the two accepted strings, close the form
    ''' before any grid or control is built. The counter is later parsed with Integer.Parse, so a
    ''' non-numeric third argument throws there.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim arrParams() As String = System.Environment.GetCommandLineArgs
        Dim intItems As Integer = arrParams.Length

        If intItems >= 3 Then
            Dim strModoEstadoDLL As String = Trim(arrParams(1))


            ' The comparison is exact and case-sensitive after Trim, so any other spelling takes
            ' the Else branch and closes the form.
            If strModoEstadoDLL = "srmnvalido" Then
                serialValido = True
            ElseIf strModoEstadoDLL = "srmnnotvalido" Then
                serialValido = False
            Else
                Me.Close()
                Exit Sub
            End If

            ' Stored untrimmed as a string. Both this method and btnCalcular_Click parse it again
            ' each time they need the number.
            strCliqueCalcularJogos = arrParams(2)
        Else
            Me.Close()
            Exit Sub
        End If

        ' The result grids are configured and sized before the result file is read at the end of
        ' this method, which fills them through MostrarResultados.
        ConfigurarGridAcerto()
        RedimGridAcerto()
        ConfigurarGridResultado()
        RedimGridResultado()

        Dim intCliqueCalcularJogos As Integer = Integer.Parse(strCliqueCalcularJogos)

        ' In the non-valid mode the warning label is always shown. Only when the counter exceeds
        ' intCliquesPermitidos are the criteria panel, printing and statistics disabled. The valid
        ' mode changes nothing here.
        If serialValido = False Then
            frmSerialAtual.lblAviso.Visible = True

            If intCliqueCalcularJogos > intCliquesPermitidos Then
                pnlCriterio.Enabled = False
                mnuImprimirVolante.Enabled = False
                tstImprimirVolante.Enabled = False
                tstEstatistica.Enabled = False
            End If
        Else

        End If


        lblTerno.Text = ""
        lblQuadra.Text = ""
        lblQuina.Text = ""
        lblNum.Text = ""
        lblFixa.Text = ""
        lblTotal.Text = ""
        lblValorTotal.Text = ""

        ' Resets the shared selection state (count, chosen numbers, calculated games, list) so
        ' that the grid loop below starts from empty collections.
        intTN = 0
        arrNum.Clear()
        arrCard.Clear()
        lstJogosCalculados.Items.Clear()
        chkTudo.Checked = False
        btnCompara.Enabled = False

        txtFixa1.Text = ""
        txtFixa2.Text = ""

        ' lstS and lblT are set to refer to the games list and the total label, so code that uses
        ' those fields works on these two controls.
        lstS = lstJogosCalculados
        lblT = lblTotal

        Dim i As Integer
        Dim j As Integer

        ' Builds an 8 by 10 grid of read-only boxes numbered 01 to 80. Each box is placed by its
        ' row i and column j using txtModelo's size. For example, i=2, j=5 gives text "25", parsed
        ' as 25, incremented to 26 and shown as "26".
        For i = 0 To 7
            For j = 0 To 9

                Dim txtNumeros As New TextBox
                txtNumeros.Text = i & j
                ' Implicit String-to-Integer conversion, which relies on Option Strict being off.
                Dim intTxten As Integer = txtNumeros.Text
                intTxten = intTxten + 1
                txtNumeros.Text = Format(intTxten, "0#")
                txtNumeros.Left = j * txtModelo.Width
                txtNumeros.Top = i * txtModelo.Height
                txtNumeros.Font = txtModelo.Font
                txtNumeros.Width = txtModelo.Width
                txtNumeros.Height = txtModelo.Height
                txtNumeros.TextAlign = HorizontalAlignment.Center
                txtNumeros.ReadOnly = True
                txtNumeros.Cursor = Cursors.Arrow
                txtNumeros.BackColor = Color.White
                ' Boxes are pre-marked only when more than five numbers were carried in
                ' arrNumFromPrognostico. With five or fewer, every box stays white and arrNum
                ' stays empty.
                If arrNumFromPrognostico.Count <= 5 Then
                Else

                    For z = 0 To arrNumFromPrognostico.Count - 1
                        Dim intArraynvr1 As Integer = CInt(arrNumFromPrognostico(z))

                        ' The carried numbers are 1-based like the box text, while i & j is
                        ' 0-based, so one is subtracted before comparing. For example, "26"
                        ' becomes 25, formatted "25", which matches i=2, j=5. That box, showing
                        ' "26", is blacked out and "26" is added to arrNum.
                        intArraynvr1 = intArraynvr1 - 1

                        Dim strValueArraynvr1 As String = Format(intArraynvr1, "0#")

                        If strValueArraynvr1 = i & j Then
                            txtNumeros.BackColor = Color.Black
                            txtNumeros.ForeColor = Color.White
                            arrNum.Add(txtNumeros.Text)
                            Dim cardinalEscolhidos As Integer = arrNum.Count
                            Exit For
                        End If
                    Next
                    ' Rewritten for every box; the value is always the carried count, not the
                    ' number of matches found.
                    lblNum.Text = Format(arrNumFromPrognostico.Count, "0#")
                End If

                pnlN.Controls.Add(txtNumeros)

                ' Each grid box gets the same MouseDown handler. The handler tells the boxes apart
                ' through its sender argument.
                AddHandler txtNumeros.MouseDown, AddressOf txtNMouseDown

            Next
        Next

        ' The carried numbers are consumed once; they are cleared after the grid is built, and
        ' intTN then takes the count actually matched.
        arrNumFromPrognostico.Clear()
        intTN = arrNum.Count

        ' arrNumTest is a copy of arrNum in the same order. It is used to rebuild arrNum if saved
        ' games are restored below.
        Dim arrNumTest As New ArrayList

        Dim arrCardZ As Integer

        For arrCardZ = 0 To arrNum.Count - 1
            Dim arrCardVezGeral As String = Convert.ToString(arrNum.Item(arrCardZ))

            arrNumTest.Add(arrCardVezGeral)

        Next

        ' Restores a saved session. strCriterio must hold at least three characters, or Substring
        ' throws. Characters 0 and 1 equal to "01" check rdQuadra. Character 2 chooses one of the
        ' four group radios, and "0" or any other value leaves the radios as they are.
        If arrCardFromSalvos.Count > 0 Then


            Dim strCriterioSevenSalvos As String = ""

            strCriterioSevenSalvos = strCriterio.Substring(0, 2)
            If strCriterioSevenSalvos = "01" Then
                rdQuadra.Checked = True
            End If

            Dim strCriterioCarteSevenSalvos As String = ""
            strCriterioCarteSevenSalvos = strCriterio.Substring(2, 1)

            Select Case strCriterioCarteSevenSalvos

                Case "0"

                Case "1"
                    rdUmaUma.Checked = True

                Case "2"
                    rdDuasUma.Checked = True

                Case "3"
                    rdUmaDuas.Checked = True

                Case "4"
                    rdDuasDuas.Checked = True

            End Select

            arrNum.Clear()

            For arrCardZ = 0 To arrNumTest.Count - 1
                Dim arrCardVezGeral As String = Convert.ToString(arrNumTest.Item(arrCardZ))

                arrNum.Add(arrCardVezGeral)
            Next

            Dim arrCardZjogoSalvoHistory As Integer

            ' Each saved game is a run of two-digit numbers. The raw string goes to arrCard, and a
            ' readable form goes to the list. For example, "0512233441" is shown as "05 - 12 - 23
            ' - 34 - 41", with the inner loop taking pairs from offset 2 in steps of 2.
            For arrCardZjogoSalvoHistory = 0 To arrCardFromSalvos.Count - 1

                Dim arrjogosSalvoHistory As String = CStr(arrCardFromSalvos.Item(arrCardZjogoSalvoHistory))
                Dim arrjogosSalvoHistoryDezena1 As String = arrjogosSalvoHistory.Substring(0, 2)

                For arrjogosSalvoHistoryHifen = 2 To arrjogosSalvoHistory.Length - 1 Step 2

                    arrjogosSalvoHistoryDezena1 = arrjogosSalvoHistoryDezena1 & " - "
                    arrjogosSalvoHistoryDezena1 = arrjogosSalvoHistoryDezena1 & arrjogosSalvoHistory.Substring(arrjogosSalvoHistoryHifen, 2)
                Next

                lstJogosCalculados.Items.Add(arrjogosSalvoHistoryDezena1)
                arrCard.Add(CStr(arrCardFromSalvos.Item(arrCardZjogoSalvoHistory)))

            Next

            ' The total label shows the restored count through an implicit Integer-to-String
            ' conversion. The saved list is then cleared so the restored games are not added
            ' twice.
            lblTotal.Text = arrCardFromSalvos.Count
            arrCardFromSalvos.Clear()

        End If

        ' Six two-character entry boxes are placed 32 pixels apart in pnlSS. They share the key,
        ' focus and mouse handlers defined below.
        For i = 0 To 5

            Dim txtS As New TextBox

            txtS.Left = i * 32
            txtS.Top = 0
            ' The local txtS hides the form's designer field of the same name, so Me.txtS is
            ' needed to read the template width.
            txtS.Width = Me.txtS.Width
            txtS.TextAlign = HorizontalAlignment.Center
            txtS.BackColor = Color.White
            txtS.MaxLength = 2

            pnlSS.Controls.Add(txtS)
            AddHandler txtS.KeyPress, AddressOf txtRKeyPress
            AddHandler txtS.GotFocus, AddressOf txtRselectAll
            AddHandler txtS.MouseDown, AddressOf txtRMouseDown

        Next

        ' Results are read, then organized. A False from either stops the load here, skipping the
        ' sequence, bet-value and display steps and leaving btnLimparNum as the designer set it.
        Dim blnLerResultados As Boolean
        blnLerResultados = LerArquivoResultados()
        If blnLerResultados = False Then
            Exit Sub
        End If

        Dim blnOrganizarResultados As Boolean
        blnOrganizarResultados = OrganizarResultados()
        If blnOrganizarResultados = False Then
            Exit Sub
        End If

        ObterSeqInicialFinalNew()
        LerValoresDasApostas()
        MostrarResultados()

        btnLimparNum.Visible = True
        btnLimparNum.Focus()

    End Sub

    ''' <summary>
    ''' Parses a saved-game line from character 8 onward into three "-"-separated fields: numbers,
    ''' game count and criterion. For example, a remainder of "0512233441-3-014" gives numbers
    ''' "0512233441", count "3" and criterion "014". The numbers are then split into two-digit
    ''' strings in arrNumFromPrognostico for frmMain_Load to mark.
    ''' </summary>
    Private Sub PrimeiraLinhaJogoSalvo(ByVal strLinha As String)

        Dim i As Integer
        Dim strDezenas As String = ""
        Dim strCardina As String
        Dim strAposta As String = ""
        Dim strQtdJogos As String = ""
        Dim strCriterioSalvos As String = ""
        Dim intIndice As Integer = 0

        Try
            For i = 8 To strLinha.Length - 1

                strCardina = strLinha.Substring(i, 1)

                ' A character is appended before the end test. This lets the last field keep its
                ' final character when the line does not end with "-".
                If strCardina <> "-" Then
                    strAposta = strAposta & strCardina
                End If

                ' Or evaluates both sides. A field closes on each "-" and again at the last
                ' character, so a line of fewer than nine characters leaves all fields empty.
                ' Fields after the third are counted but ignored.
                If strCardina = "-" Or i = strLinha.Length - 1 Then
                    Select Case intIndice
                        Case 0
                            strDezenas = strAposta
                        Case 1
                            strQtdJogos = strAposta
                        Case 2
                            strCriterioSalvos = strAposta
                    End Select

                    intIndice = intIndice + 1
                    strAposta = ""
                End If

            Next

            ' strCriterio is the shared field that frmMain_Load reads by position, so the
            ' criterion field must hold at least three characters for that restore to work.
            strCriterio = strCriterioSalvos

            arrNumFromPrognostico.Clear()

            For j = 0 To strDezenas.Length - 1 Step 2
                Dim strCardZZZ As String = strDezenas.Substring(j, 2)
                arrNumFromPrognostico.Add(strCardZZZ)
            Next


        Catch ex As Exception
            MsgBox("Arquivo da Megasena está corrompido." & vbCrLf & _
                   "Tentando recuperar os dados...", MsgBoxStyle.Critical, "Arquivo com problemas...")
        End Try

    End Sub


    Private Sub btnDireito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub btnJogar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Key filter for the six result boxes. Enter is swallowed, and any key other than a digit or
    ''' Backspace is blocked. Accepted keys show txtAcerto and blank the three prize labels, so
    ''' earlier hit counts are not shown next to edited numbers.
    ''' </summary>
    Private Sub txtRKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim c As Char
        c = e.KeyChar

        If e.KeyChar = Chr(13) Then
            e.Handled = True

        ElseIf Char.IsDigit(c) Or e.KeyChar = Chr(8) Then
            txtAcerto.Visible = True
            lblTerno.Text = ""
            lblQuadra.Text = ""
            lblQuina.Text = ""

        Else
            e.Handled = True
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' On focus, the whole entry is selected so that typing replaces the previous number.
    ''' </summary>
    Private Sub txtRselectAll(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim txtselectAll As TextBox
        txtselectAll = CType(sender, TextBox)
        txtselectAll.SelectAll()

    End Sub

    ''' <summary>
    ''' The same select-all on a mouse click, so clicking into a box also replaces its content.
    ''' </summary>
    Private Sub txtRMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim txtMouseDown As New TextBox
        txtMouseDown = CType(sender, TextBox)
        txtMouseDown.SelectAll()

    End Sub

#End Region

#Region "Methods From designer form - btnCalcular_Click"

    ''' <summary>
    ''' Generates the games. The steps are: clear the frame, read the selected and fixed numbers,
    ''' set intFechada, and require at least five numbers in total. Combinations are then built into
    ''' arrCard, and the optional group and parity filters are applied. The non-valid mode only
    ''' shows a message here; the calculation still runs.
    ''' </summary>
    Private Sub btnCalcular_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalcular.Click

        LimparFrameMega()

        Dim blnNumerosSelecionados As Boolean = ObterNumerosSelecionados()

        If blnNumerosSelecionados = False Then
            Exit Sub
        End If

        ObterIntFechada()

        ' Fixed numbers count toward the minimum of five. For example, three chosen plus two fixed
        ' is accepted.
        Dim intTotalDezenas As Integer = arrNum.Count + arrDezFixas.Count

        If intTotalDezenas < 5 Then
            MsgBox("Por favor, selecione pelo menos 5 dezenas(incluindo as fixas)...", MsgBoxStyle.Information, "Mais Dezenas...")
            Exit Sub
        End If

        intTN = arrNum.Count

        Dim intCliqueCalcularJogos As Integer = Integer.Parse(strCliqueCalcularJogos)

        If serialValido = False And intCliqueCalcularJogos > intCliquesPermitidos Then
            MsgBox(MsgSerialInvalido, MsgBoxStyle.Information, MsgSerialInvalidoTitulo)
        End If

        totalJogos = 0

        fimBar = False

        Cursor.Current = Cursors.WaitCursor

        ' The combination walk reads its start position from indexZero, so it must be reset to 0
        ' before every run.
        indexZero = 0

        If barThread Is Thread.CurrentThread Then
            barThread.Join()
        End If
        loopZeroNew()

        Dim strResultadoNumerosDaAposta As String
        Dim strResultadoNumerosDaAposta1 As String
        Dim strResultadoNumerosDaAposta2 As String

        ' fimBar is set by loopZeroNew once arrCard passes 1,000,000. Above that limit the games
        ' are discarded with an explanation; any other set flag shows a plain cancel message.
        If fimBar = True Then 'INDICA O RETORNO DO BREAK NO 'ARRCARD.COUNT>XXX' FEITA EM CADA 'SUBROTINA - DEFAULT VALUE IS XXX
            If arrCard.Count > 1000000 Then
                MsgBox("Operação -Calculando Jogos- foi cancelada..." & vbCrLf & _
                       "Foi ultrapassado o limite máximo de combinações: um milhão." & vbCrLf & _
                       "Escolha menos dezenas e/ou use filtros que limitem o número de combinações.", MsgBoxStyle.Critical, _
                       "Cancelando operação...")
                arrCard.Clear()
            Else
                MsgBox("Cancelando operação -Calculando Jogos-...")
            End If


            LimparFrameMega()
        Else
            If arrCard.Count <= 0 Then
                MsgBox("Nenhum jogo pode ser montado com as dezenas e/ou filtros selecionados.", MsgBoxStyle.Information, "Sem jogo...")
            Else

                ' For rdQuadra, JoinDezenas4to5 is called on the generated games before the group
                ' filter reads them.
                If rdQuadra.Checked = True Then
                    JoinDezenas4to5()
                End If

                ' The first total in the summary is the count before any filter.
                strResultadoNumerosDaAposta = Convert.ToString(arrCard.Count)

                ' arrCard is copied and emptied. Its count after the loop is reported as the
                ' group-filter total, so it reflects only what the CardTestQuina calls leave in
                ' it.
                Dim arrCardTeste As New ArrayList
                Dim arrCardZJogos As Integer

                For arrCardZJogos = 0 To arrCard.Count - 1
                    arrCardTeste.Add(arrCard.Item(arrCardZJogos))
                Next

                arrCard.Clear()

                Dim arrCardZjogoVez As Integer

                For arrCardZjogoVez = 0 To arrCardTeste.Count - 1

                    Dim arrCardVez As String = arrCardTeste.Item(arrCardZjogoVez).ToString

                    ' Each game is read as five two-digit fields, so every entry must be at least
                    ' ten characters long.
                    strZero = arrCardVez.Substring(0, 2)
                    strUm = arrCardVez.Substring(2, 2)
                    strDois = arrCardVez.Substring(4, 2)
                    strTres = arrCardVez.Substring(6, 2)
                    strQuatro = arrCardVez.Substring(8, 2)


                    ' Exactly one group routine runs per game. If none of the five radios is
                    ' checked, no routine is called and arrCard stays empty.
                    If rdTodas.Checked = True Then
                        CardTestQuinaTodas(strZero, strUm, strDois, strTres, strQuatro)
                    ElseIf rdUmaUma.Checked = True Then
                        CardTestQuinaUmaUma(strZero, strUm, strDois, strTres, strQuatro)
                    ElseIf rdDuasUma.Checked = True Then
                        CardTestQuinaDuasUma(strZero, strUm, strDois, strTres, strQuatro)
                    ElseIf rdUmaDuas.Checked = True Then
                        CardTestQuinaUmaDuas(strZero, strUm, strDois, strTres, strQuatro)
                    ElseIf rdDuasDuas.Checked = True Then
                        CardTestQuinaDuasDuas(strZero, strUm, strDois, strTres, strQuatro)
                    End If

                Next

                strResultadoNumerosDaAposta1 = Convert.ToString(arrCard.Count)

                ' The parity filter keeps only 2/3 or 3/2 even/odd splits. For example, 05 12 23
                ' 34 41 has two evens and three odds, so it is kept. 02 04 06 08 11 has four
                ' evens, so it is dropped.
                If chkProporcao.Checked = True Then

                    arrCardTeste.Clear()

                    For arrCardZJogos = 0 To arrCard.Count - 1
                        arrCardTeste.Add(arrCard.Item(arrCardZJogos))
                    Next

                    arrCard.Clear()

                    Dim intZero As Integer
                    Dim intUm As Integer
                    Dim intDois As Integer
                    Dim intTres As Integer
                    Dim intQuatro As Integer
                    Dim intPares As Integer
                    Dim intImpares As Integer

                    Dim arrCardVez As String

                    For arrCardZjogoVez = 0 To arrCardTeste.Count - 1

                        arrCardVez = arrCardTeste.Item(arrCardZjogoVez).ToString

                        strZero = arrCardVez.Substring(0, 2)
                        intZero = Convert.ToInt32(strZero)

                        strUm = arrCardVez.Substring(2, 2)
                        intUm = Convert.ToInt32(strUm)

                        strDois = arrCardVez.Substring(4, 2)
                        intDois = Convert.ToInt32(strDois)

                        strTres = arrCardVez.Substring(6, 2)
                        intTres = Convert.ToInt32(strTres)

                        strQuatro = arrCardVez.Substring(8, 2)
                        intQuatro = Convert.ToInt32(strQuatro)

                        Dim arrDezenasForJogo(4) As Integer

                        arrDezenasForJogo(0) = intZero
                        arrDezenasForJogo(1) = intUm
                        arrDezenasForJogo(2) = intDois
                        arrDezenasForJogo(3) = intTres
                        arrDezenasForJogo(4) = intQuatro

                        Dim intDezenaVezForJogoProporcao As Integer
                        intPares = 0
                        intImpares = 0

                        For intDezenaVezForJogoProporcao = 0 To arrDezenasForJogo.Length - 1

                            Dim intDezenaVezForJogoP_I As Integer = Convert.ToInt32(arrDezenasForJogo.GetValue(intDezenaVezForJogoProporcao))
                            Dim intDezenaPI As Integer

                            intDezenaPI = intDezenaVezForJogoP_I Mod 2

                            If intDezenaPI = 0 Then
                                intPares = intPares + 1
                            Else
                                intImpares = intImpares + 1
                            End If
                        Next

                        If intPares >= 2 And intPares <= 3 And intImpares >= 2 And intImpares <= 3 Then
                            arrCard.Add(arrCardVez)
                        End If
                    Next
                End If

                ' If the parity filter is off, this total equals the group-filter total.
                strResultadoNumerosDaAposta2 = Convert.ToString(arrCard.Count)

                intTN = arrNum.Count

                AddClique_NTUthorDll()
                MostrarQuinaFormatada()

                ' fimBar is checked again after the click count is recorded and the games are
                ' shown. If set, the summary is not shown and comparison is not enabled.
                If fimBar = True Then
                    Exit Sub
                End If

                If barThread Is Thread.CurrentThread Then
                    barThread.Join()
                End If

                strResultadoNumerosDaAposta = "Total de jogos conforme o Fechamento: " & strResultadoNumerosDaAposta
                strResultadoNumerosDaAposta = strResultadoNumerosDaAposta & vbCrLf & vbCrLf
                strResultadoNumerosDaAposta = strResultadoNumerosDaAposta & "Total após o uso do filtro Grupos de Dezenas: " & strResultadoNumerosDaAposta1
                strResultadoNumerosDaAposta = strResultadoNumerosDaAposta & vbCrLf & vbCrLf
                strResultadoNumerosDaAposta = strResultadoNumerosDaAposta & "Total após o filtro de Pares/Ímpares: " & strResultadoNumerosDaAposta2

                MsgBox(strResultadoNumerosDaAposta, MsgBoxStyle.Information, "Totais dos jogos...")

                ' Comparison is enabled only after a calculation that produced games.
                btnCompara.Enabled = True

            End If
        End If

    End Sub
    ''' <summary>
    ''' Builds every ordered combination of arrNum into arrCard using the shared index fields. Each
    ''' level starts one past its parent's position and ends at intTN-1-(intFechada-k). The counters
    ''' i, j, r, s and X are not read; the index fields move in step with them. For intTN=6 and
    ''' intFechada=4, this gives C(6,5)=6 five-number strings.
    ''' </summary>
    Private Sub loopZeroNew()

        Dim i As Integer

        For i = indexZero To intTN - 1 - intFechada

            strZero = arrNum.Item(indexZero)

            indexUm = indexZero + 1
            indexZero = indexZero + 1

            loopUmNew()

            totalJogos = arrCard.Count
            ' The cap is checked only after each first-number branch, so arrCard can pass
            ' 1,000,000 by up to one branch before the walk stops.
            If arrCard.Count > 1000000 Then
                fimBar = True
                Exit Sub
            End If


        Next

    End Sub


    Private Sub loopUmNew()
        Dim j As Integer

        For j = indexUm To intTN - 1 - (intFechada - 1)

            strUm = arrNum.Item(indexUm)

            indexDois = indexUm + 1
            indexUm = indexUm + 1

            loopDoisNew()

        Next

    End Sub

    Private Sub loopDoisNew()

        Dim r As Integer
        Dim strNRX2 As String
        For r = indexDois To intTN - 1 - (intFechada - 2)

            strDois = arrNum.Item(indexDois)
            indexTres = indexDois + 1
            indexDois = indexDois + 1
            strNRX2 = strZero & strUm & strDois

            ' With intFechada 2, three numbers are concatenated and every fixed number's text is
            ' appended in array order.
            If intFechada = 2 Then
                Dim intLoopFixas As Integer = arrDezFixas.Length
                Dim strFixas As String = String.Empty
                Dim f As Integer


                For f = 0 To intLoopFixas - 1
                    strFixas = strFixas & arrDezFixas(f).ToString
                Next

                strNRX2 = strNRX2 & strFixas
                arrCard.Add(strNRX2)
            Else
                loopTresNew()
            End If
        Next

    End Sub

    Private Sub loopTresNew()
        Dim s As Integer
        Dim strNRX3 As String

        For s = indexTres To intTN - 1 - (intFechada - 3)

            strTres = arrNum.Item(indexTres)

            indexQuatro = indexTres + 1
            indexTres = indexTres + 1

            strNRX3 = strZero & strUm & strDois & strTres

            ' Four numbers plus the fixed ones when intFechada is 3. Level 4 recurses, and any
            ' other value adds nothing at this depth.
            If intFechada = 3 Then

                Dim intLoopFixas As Integer = arrDezFixas.Length
                Dim strFixas As String = String.Empty
                Dim f As Integer

                For f = 0 To intLoopFixas - 1
                    strFixas = strFixas & arrDezFixas(f).ToString
                Next

                strNRX3 = strNRX3 & strFixas
                arrCard.Add(strNRX3)

            ElseIf intFechada = 4 Then
                loopQuatroNew()
            End If
        Next

    End Sub

    ''' <summary>
    ''' The deepest level used by loopZeroNew. Each remaining number completes a five-number string.
    ''' </summary>
    Private Sub loopQuatroNew()

        Dim X As Integer
        Dim strNRX4 As String


        For X = indexQuatro To intTN - 1 - (intFechada - 4)

            strQuatro = arrNum.Item(indexQuatro)

            indexQuatro = indexQuatro + 1

            strNRX4 = strZero & strUm & strDois & strTres & strQuatro
            arrCard.Add(strNRX4)

        Next

    End Sub
    ''' <summary>
    ''' Extends a five-number prefix with each number from indexCinco onward to give six-number
    ''' strings, bounded by intTN-1-(intFechada-5).
    ''' </summary>
    Private Sub loopCincoNew()

        Dim X As Integer
        Dim strNRX5 As String


        For X = indexCinco To intTN - 1 - (intFechada - 5)

            strCinco = arrNum.Item(indexCinco)

            indexCinco = indexCinco + 1

            strNRX5 = strZero & strUm & strDois & strTres & strQuatro & strCinco
            arrCard.Add(strNRX5)

        Next

    End Sub

    ''' <summary>
    ''' Follows the same index walk and 1,000,000 cap as loopZeroNew. It descends through loopUm and
    ''' loopDois, which set the prefixes and recurse to loopTres without adding to arrCard
    ''' themselves.
    ''' </summary>
    Private Sub loopZero()

        Dim i As Integer

        For i = indexZero To intTN - 1 - intFechada

            strZero = arrNum.Item(indexZero)

            indexUm = indexZero + 1
            indexZero = indexZero + 1

            loopUm()

            totalJogos = arrCard.Count
            If arrCard.Count > 1000000 Then
                fimBar = True
                Exit Sub
            End If

        Next

    End Sub
    Private Sub loopUm()
        Dim j As Integer

        For j = indexUm To intTN - 1 - (intFechada - 1)

            strUm = arrNum.Item(indexUm)

            indexDois = indexUm + 1
            indexUm = indexUm + 1

            loopDois()

        Next

    End Sub

    Private Sub loopDois()

        Dim r As Integer
        For r = indexDois To intTN - 1 - (intFechada - 2)

            strDois = arrNum.Item(indexDois)

            indexTres = indexDois + 1
            indexDois = indexDois + 1

            loopTres()

        Next

    End Sub

#End Region

End Class

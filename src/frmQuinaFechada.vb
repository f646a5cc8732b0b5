' Shows a list of five-number games, turns them into six-number games and sets them beside
' statistics from past draws. On load, the games in arrCard are formatted as NN-NN-NN-NN-NN,
' copied into arrQuinaFechada, and arrCard is emptied. Estatistica then splits the last 500
' results into their five-number subsets and tallies how tens digits and units digits repeat, for
' the grid and the 2/L and 2/C labels. Gerar Sena merges games sharing four numbers, or pads a
' lone game with a random number from arrNum, while a progress dialog runs on its own thread and
' fimBar serves as the shared cancel flag. Games live as unseparated two-digit strings in arrays
' and as dashed text in list boxes, so every move between the two slices at fixed offsets.
Imports System.Threading
Public Class frmQuinaFechada
    ''' <summary>
    ''' Six-by-six tally indexed by (tens-digit score, units-digit score); for five two-digit
    ''' numbers both scoring methods give 0 to 4, so index 5 is not reached by them.
    ''' </summary>
    Public arrCriterio(5, 5) As Integer
    ''' <summary>
    ''' Each five-number subset of the past results, as a 10-character string; it is only appended
    ''' to, growing by six per result processed.
    ''' </summary>
    Public arrQuinasDaSena As New ArrayList
    ''' <summary>
    ''' The six sorted numbers, as two-digit strings, of the result being split by
    ''' ObterQuinasDaSena; loopUm to loopQuatro read it by index.
    ''' </summary>
    Public arrDezenasDaSena As New ArrayList
    ''' <summary>
    ''' Number of result subsets whose tens digits (PorLinha) or units digits (PorColuna) score
    ''' exactly 2 in ObterCriteriosDasQuinasDosResultados.
    ''' </summary>
    Public duplaOcorrenciaPorLinha As Integer
    Public duplaOcorrenciaPorColuna As Integer
    ''' <summary>
    ''' Number of list entries selected by the last SelecionarItensQF run.
    ''' </summary>
    Public itensSelecionados As Integer
    Private Sub frmQuinaFechada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Kept disabled until Gerar Sena has produced six-number games for btnOk to read.
        btnOk.Enabled = False

        ' fimBar is checked before each game, so a cancel raised elsewhere stops the load, closes
        ' the progress dialog and the form.
        For Z As Integer = 0 To arrCard.Count - 1 Step 1
            If (fimBar = True) Then
                FecharBar(barThread)
                MsgBox("Operação -Calculando Jogos- foi cancelada...")
                Me.Close()
                Exit Sub
            End If

            ' Example: 0512233447 becomes 05-12-23-34-47, the layout that btnExcluir and
            ' SelecionarItensQF later slice at offsets 0, 3, 6, 9 and 12.
            Dim str As String = arrCard(Z)
            Dim strUI As String = str.Substring(0, 2) & "-"
            strUI = strUI & str.Substring(2, 2) & "-"
            strUI = strUI & str.Substring(4, 2) & "-"
            strUI = strUI & str.Substring(6, 2) & "-"
            strUI = strUI & str.Substring(8, 2)
            lstQuinaFechada.Items.Add(strUI)
            totalJogos = lstQuinaFechada.Items.Count
        Next Z
        ' The progress dialog is closed once the list is filled, whether or not any game was
        ' produced.
        FecharBar(barThread)

        If arrCard.Count <= 0 Then
            lstQuinaFechada.Items.Add("Não foi possível criar jogos")
            lstQuinaFechada.Items.Add("para as Dezenas selecionadas")
            lstQuinaFechada.Items.Add("e o Critério escolhido.")
        Else
            lblTotal.Text = arrCard.Count
            ' arrQuinaFechada gets its own copy of the games before arrCard is cleared, because
            ' btnOk reuses arrCard to return the six-number games.
            arrQuinaFechada.Clear()
            For Z As Integer = 0 To arrCard.Count - 1 Step 1
                Dim aux As String = arrCard(Z)
                arrQuinaFechada.Add(aux)
            Next Z

            arrCard.Clear()
            ' The grid lists each nonzero cell of arrCriterio as a row/column label and its count;
            ' MostrarCriterios fills it.
            dgvCriterioMais.ColumnCount = 2
            Dim objfontHead As DataGridViewCellStyle = dgvCriterioMais.ColumnHeadersDefaultCellStyle
            objfontHead.BackColor = Color.DarkGreen
            objfontHead.ForeColor = Color.White
            objfontHead = Nothing

            With dgvCriterioMais
                .Name = "dgvCriterioMais"
                .Size = New Size(140, 125)
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .RowHeadersVisible = False
                .Columns(0).Name = "/Linha /Coluna"
                .Columns(1).Name = "Núm.de vêzes"
                .Columns(0).Width = 60
                .Columns(1).Width = 60
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = False
                .Dock = DockStyle.None

            End With
            ' Statistics run only when there are games, and only after the grid has its two
            ' columns, since MostrarCriterios adds rows into them.
            Me.Estatistica()

        End If

    End Sub
    ''' <summary>
    ''' Consumes arrQuinaFechada from the front: the head game is compared with at most the next
    ''' five, and the first one sharing four numbers is merged with it into a six-number game; a
    ''' head with no such partner gets one random extra number from CompletarQuina. Output goes to
    ''' arrJoinSena and lstJoinSena, and arrQuinaFechada is refilled from a copy at the end so the
    ''' button can be pressed again.
    ''' </summary>
    Private Sub TransformarQuinaEmSenaFast()
        Dim arrAux As New ArrayList
        arrJoinSena.Clear()
        lstJoinSena.Items.Clear()
        Dim fimQuina As Boolean = False
        Dim fimLoop As Boolean = False
        ' With no games the progress thread is never started.
        If arrQuinaFechada.Count <= 0 Then Exit Sub
        'Reiniciando a ThreadBar
        barThreadJoin = New Threading.Thread(AddressOf ThreadBarJoinQuinaToSena)
        barThreadJoin.Name = "ThreadBarJ"
        fimBar = False
        barThreadJoin.Start()

        'Salvando o array de Quinas em arrAux
        For Z As Integer = 0 To arrQuinaFechada.Count - 1
            Dim strRecebida As String = arrQuinaFechada(Z)
            arrAux.Add(strRecebida)
        Next

        While fimQuina = False
            Dim strRecebida As String = arrQuinaFechada(0)
            ' A lone last game cannot be paired, so fimLoop sends it to CompletarQuina below and
            ' fimQuina ends the loop.
            If arrQuinaFechada.Count = 1 Then
                fimQuina = True
                fimLoop = True
            Else
                ' quinaTotal is the list size capped at 6, so X covers indices 1 to 5 at most;
                ' with 3 games left, X takes only 1 and 2.
                Dim quinaTotal As Integer = 0
                quinaTotal = arrQuinaFechada.Count
                If quinaTotal < 6 Then
                Else
                    quinaTotal = 6
                End If

                For X As Integer = 1 To quinaTotal - 1
                    Dim strComparar As String = arrQuinaFechada(X)
                    ' Case 0 to 3, or 5 for the same quina twice, only marks that no partner was found
                    ' yet, and a later 4 in the same pass clears fimLoop. If no compared quina shares
                    ' four numbers, the head is completed on its own below.
                    Select Case CompararDezenas(strRecebida, strComparar)
                        Case 0, 1, 2, 3, 5
                            fimLoop = True
                        Case 4 'comparou duas quinas com apenas uma dezena diferente e fez a junção
                            ' Example: 0102030405 and 0102030406 share four numbers and merge into
                            ' 010203040506.
                            Dim joinDozeDezenas As String = JoinQuinaToSena(strRecebida, strComparar)
                            Dim str6Dezenas As String = OrdenarSeisDezenas(joinDozeDezenas)
                            arrJoinSena.Add(str6Dezenas)
                            ' Index X is removed before index 0 because X is at least 1; removing
                            ' 0 first would shift the partner to X-1 and delete the wrong game.
                            arrQuinaFechada.RemoveAt(X)
                            arrQuinaFechada.RemoveAt(0)
                            fimLoop = False
                            Exit For 'comparou manipulou e sai do loop "for"
                    End Select
                Next
            End If

            ' Unpaired head: the sorted six-number game is kept only when CompletarQuina found a
            ' number not already in it, and the head is dropped either way.
            If fimLoop = True Then 'a busca nao encontrou uma dezena diferente no loop "for"
                fimLoop = False
                Dim strCompletarQuina As String = CompletarQuina(strRecebida)
                If strCompletarQuina <> "" Then
                    Dim strSena As String = OrdenarSeisDezenas(strCompletarQuina)
                    arrJoinSena.Add(strSena)
                End If
                arrQuinaFechada.RemoveAt(0)
            End If

            If arrQuinaFechada.Count = 0 Then Exit While 'Zerou Quinas
            ' Cancel is checked once per step; on cancel the dialog is closed and the method
            ' returns without filling lstJoinSena.
            If fimBar = True Then
                FecharBar(barThreadJoin)
                Exit Sub
            End If

        End While
        ' Each 12-character game is shown as six dashed numbers, e.g. 010203040506 as
        ' 01-02-03-04-05-06, which btnOk slices back at offsets 0, 3, 6, 9, 12 and 15.
        For Z As Integer = 0 To arrJoinSena.Count - 1 Step 1

            Dim str As String = arrJoinSena(Z)
            Dim strUI As String = str.Substring(0, 2) & "-"
            strUI = strUI & str.Substring(2, 2) & "-"
            strUI = strUI & str.Substring(4, 2) & "-"
            strUI = strUI & str.Substring(6, 2) & "-"
            strUI = strUI & str.Substring(8, 2) & "-"
            strUI = strUI & str.Substring(10, 2)
            lstJoinSena.Items.Add(strUI)
            lblJoin.Text = lstJoinSena.Items.Count
        Next Z
        FecharBar(barThreadJoin)
        ' The loop emptied arrQuinaFechada; refilling it from arrAux leaves the five-number games
        ' as they were before the run.
        For Z As Integer = 0 To arrAux.Count - 1
            Dim strRecebida As String = arrAux(Z)
            arrQuinaFechada.Add(strRecebida)
        Next

    End Sub
    ''' <summary>
    ''' Splits both strings into two-digit numbers and counts every equal pair across them with a
    ''' nested loop; with no repeats inside either string this is the number of shared numbers, e.g.
    ''' 0102030405 against 0102030406 gives 4. An empty string yields 0.
    ''' </summary>
    Function CompararDezenas(ByVal strA As String, ByVal strB As String) As Integer
        Dim contarDezenasIguais As Integer = 0
        Dim arrA As New ArrayList
        Dim arrB As New ArrayList

        arrA.Clear()
        arrB.Clear()

        If strA.Length <= 0 Or strB.Length <= 0 Then Return contarDezenasIguais

        If strA.Length Mod 2 = 0 And strA.Length Mod 2 = 0 Then
        Else
            Return contarDezenasIguais
        End If
        Dim x As Integer = 0
        Dim strAX As String = ""
        Dim strBX As String = ""

        For x = 0 To strA.Length - 2 Step 2
            strAX = strA.Substring(x, 2)
            arrA.Add(strAX)
        Next
        Dim y As Integer = 0
        For y = 0 To strB.Length - 2 Step 2
            strBX = strB.Substring(y, 2)
            arrB.Add(strBX)
        Next

        strAX = ""
        strBX = ""
        For x = 0 To arrA.Count - 1 Step 1
            strAX = arrA(x)
            For y = 0 To arrB.Count - 1 Step 1
                strBX = arrB(y)
                If strBX = strAX Then
                    contarDezenasIguais = contarDezenasIguais + 1
                End If
            Next
        Next

        Return contarDezenasIguais

    End Function
    ''' <summary>
    ''' Builds the union of two five-number games that share exactly four numbers. Each number of
    ''' strQ1 is appended once, and matches are struck from a working list of strQ2's numbers, so
    ''' after the last number of strQ1 one unmatched number remains and is appended. Example:
    ''' 0102030405 and 0102030406 leave [06] and give 010203040506; the result is not sorted, which
    ''' is why callers pass it to OrdenarSeisDezenas.
    ''' </summary>
    Function JoinQuinaToSena(ByVal strQ1 As String, ByVal strQ2 As String) As String
        Dim strCompleta As String = ""
        Dim arrA As New ArrayList
        Dim arrB As New ArrayList
        Dim strAX As String, strBX As String
        arrA.Clear()
        arrB.Clear()
        Dim x As Integer
        'pegando todas as dezenas 
        x = 0
        For x = 0 To strQ1.Length - 2 Step 2
            strAX = strQ1.Substring(x, 2)
            arrA.Add(strAX)
        Next
        Dim y As Integer = 0
        For y = 0 To strQ2.Length - 2 Step 2
            strBX = strQ2.Substring(y, 2)
            arrB.Add(strBX)
        Next

        strAX = ""
        strBX = ""

        For x = 0 To arrA.Count - 1 Step 1
            strAX = arrA(x)

            For y = 0 To arrB.Count - 1 Step 1
                strBX = arrB(y)

                ' Removing the match stops a later number of strQ1 from matching the same entry
                ' again; Exit For is needed because the list just changed size.
                If strAX = strBX Then 'dezena igual..guarda e sai do segundo loop
                    strCompleta = strCompleta & strAX
                    arrB.RemoveAt(y)
                    Exit For
                Else
                    ' A number is appended here only after the last entry fails to match, so each
                    ' number of strQ1 is added once, either here or in the match branch.
                    If y = arrB.Count - 1 Then strCompleta = strCompleta & strAX 'nao achou dezena no segundo loop e chegou no final então gurda
                    'ainda não achou uma dezena igual ...continua loop
                End If
            Next
            ' Relies on exactly one entry of strQ2 being left, which holds when CompararDezenas
            ' returned 4.
            If x = arrA.Count - 1 Then
                strCompleta = strCompleta & CStr(arrB(0)) 'Se chegou ao final so tem um dezena a ser acressentada
            End If
        Next
        Return strCompleta

    End Function
    ''' <summary>
    ''' Reads six two-digit numbers from the first 12 characters, sorts them ascending and rewrites
    ''' each with format 0#, so 5 becomes 05; e.g. 050102030406 gives 010203040506. If the string is
    ''' too short or not numeric, Substring or Integer.Parse throws, and the input is returned
    ''' unchanged.
    ''' </summary>
    Function OrdenarSeisDezenas(ByVal strDezenas As String) As String
        Dim dzSTR_01 As String
        Dim dzSTR_02 As String
        Dim dzSTR_03 As String
        Dim dzSTR_04 As String
        Dim dzSTR_05 As String
        Dim dzSTR_06 As String
        Dim sena As String

        Try
            Dim dz_01 As Integer = Integer.Parse(strDezenas.Substring(0, 2))
            Dim dz_02 As Integer = Integer.Parse(strDezenas.Substring(2, 2))
            Dim dz_03 As Integer = Integer.Parse(strDezenas.Substring(4, 2))
            Dim dz_04 As Integer = Integer.Parse(strDezenas.Substring(6, 2))
            Dim dz_05 As Integer = Integer.Parse(strDezenas.Substring(8, 2))
            Dim dz_06 As Integer = Integer.Parse(strDezenas.Substring(10, 2))

            Dim seis(5) As Integer

            seis(0) = dz_01
            seis(1) = dz_02
            seis(2) = dz_03
            seis(3) = dz_04
            seis(4) = dz_05
            seis(5) = dz_06

            System.Array.Sort(seis)

            dzSTR_01 = Format(CInt(seis.GetValue(0)), "0#")
            dzSTR_02 = Format(CInt(seis.GetValue(1)), "0#")
            dzSTR_03 = Format(CInt(seis.GetValue(2)), "0#")
            dzSTR_04 = Format(CInt(seis.GetValue(3)), "0#")
            dzSTR_05 = Format(CInt(seis.GetValue(4)), "0#")
            dzSTR_06 = Format(CInt(seis.GetValue(5)), "0#")

            sena = dzSTR_01 & dzSTR_02 & dzSTR_03 & dzSTR_04 & dzSTR_05 & dzSTR_06

            Return sena

        Catch ex As Exception
            Return strDezenas
        End Try


    End Function
    ''' <summary>
    ''' Runs on barThreadJoin, where ShowDialog blocks only that thread, so the bar stays up while
    ''' the conversion runs on the form's own thread. The bar range is 0 to 200 in steps of 1.
    ''' </summary>
    Sub ThreadBarJoinQuinaToSena()
        Dim frmBJ As New frmBarJoin
        frmBJ.pB.Maximum = 200
        frmBJ.pB.Minimum = 0
        frmBJ.pB.Step = 1
        frmBJ.ShowDialog()
    End Sub
    ''' <summary>
    ''' OK is enabled only after a conversion has run, so btnOk always finds lstJoinSena built by
    ''' this form.
    ''' </summary>
    Private Sub btnGerarSena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGerarSena.Click
        Me.TransformarQuinaEmSenaFast()
        btnOk.Enabled = True
    End Sub
    ''' <summary>
    ''' Tries up to 10 random picks from arrNum for a number not already in the game and returns the
    ''' game with that number appended, unsorted. If all 10 picks collide it returns an empty
    ''' string, which the caller treats as no game.
    ''' </summary>
    Function CompletarQuina(ByVal strQuinaRecebida As String) As String
        Dim alea As Integer = 0
        Dim objExit As Boolean = False
        Dim aleatorio As Integer
        Dim dezenaDif As String
        Dim arrSusbtituicao As New ArrayList
        aleatorio = arrNum.Count
        Dim strCompletarSena As String = ""

        Dim X As Integer

        While objExit = False
            alea = alea + 1
            Randomize()
            ' Rnd is in [0, 1), so Int(n * Rnd() + 1) gives 1 to n, and the minus one below turns
            ' it into index 0 to n-1; with n = 10 and Rnd 0.37, Int(4.7) = 4 picks arrNum(3).
            Dim intPositionAlea As Integer = Int((aleatorio * Rnd()) + 1)
            dezenaDif = arrNum(intPositionAlea - 1)
            arrSusbtituicao.Clear()
            For X = 0 To strQuinaRecebida.Length - 2 Step 2
                arrSusbtituicao.Add(strQuinaRecebida.Substring(X, 2))
            Next
            ' strCompletarSena is reset before each comparison, so a match on any number leaves it
            ' empty with objExit False; only a pick that differs from all five numbers keeps the
            ' appended string.
            For X = 0 To arrSusbtituicao.Count - 1 Step 1
                strCompletarSena = ""
                If dezenaDif = arrSusbtituicao(X) Then 'comparou em busca de uma dezena diferente
                    objExit = False
                    Exit For
                Else
                    strCompletarSena = strQuinaRecebida & dezenaDif
                    objExit = True
                End If
            Next
            'para não entrar em loop infinito enquanto comparar com uma únca dezena da "strQuinaRecebida"
            If alea >= 10 Then objExit = True

        End While


        Return strCompletarSena

    End Function
    ''' <summary>
    ''' Reads the results file, splits each of the last 500 results into its six five-number subsets
    ''' (3000 in all), tallies them in arrCriterio, shows the tally and counts the 2/L and 2/C
    ''' cases. MostrarCriterios runs before ObterOcorrencias, which also adds to arrCriterio, so the
    ''' grid shows only the first tally.
    ''' </summary>
    Private Sub Estatistica()
        Dim loadArq As Boolean = LerArquivoResultados()
        ' Without the results file no statistics are built and the grid stays empty.
        If loadArq = False Then Exit Sub
        Dim loadOrganizar As Boolean = OrganizarResultados()
        Dim strSena As String
        arrDezenasDaSena.Clear()

        ' Z starts 500 entries before the end, so arrResultado must hold at least 500 results.
        For Z As Integer = arrResultado.Length - 500 To arrResultado.Length - 1 Step 1
            strSena = arrResultado.GetValue(Z)
            ObterQuinasDaSena(strSena)
        Next Z

        CriteriosQueMaisSairamNaQuina()
        MostrarCriterios()
        ObterOcorrencias()

    End Sub
    ''' <summary>
    ''' Adds one grid row per nonzero cell of arrCriterio, labelled with both indexes plus one; e.g.
    ''' arrCriterio(1, 2) = 37 becomes row 2/ 3/ with 37. Rows are then sorted by count, highest
    ''' first.
    ''' </summary>
    Private Sub MostrarCriterios()
        Dim strCriterio As String
        Dim objResultado As Integer
        For y As Integer = 0 To 5 Step 1
            For x As Integer = 0 To 5 Step 1
                strCriterio = (y + 1) & "/ " & (x + 1) & "/"
                objResultado = arrCriterio.GetValue(y, x)
                If objResultado = 0 Then
                Else
                    dgvCriterioMais.Rows.Add(strCriterio, arrCriterio.GetValue(y, x))
                End If

            Next
        Next
        dgvCriterioMais.Sort(dgvCriterioMais.Columns(1), System.ComponentModel.ListSortDirection.Descending)

    End Sub
    ''' <summary>
    ''' arrCriterio is not reset here, so a second call would add to the earlier counts.
    ''' </summary>
    Private Sub CriteriosQueMaisSairamNaQuina()
        Dim strDezenas As String
        For Z As Integer = 0 To arrQuinasDaSena.Count - 1 Step 1
            strDezenas = arrQuinasDaSena(Z)
            ObterCriterios(strDezenas)
        Next Z
    End Sub
    ''' <summary>
    ''' Scores one 10-character subset by its tens digits (first digit of each number) and its units
    ''' digits (second digit), then adds 1 to arrCriterio at (tens score, units score). Each score
    ''' is the size of the largest group of equal digits minus one: each group is counted once, by
    ''' its right-most member, and the best count is kept. Example: 0105121526 has tens 0,0,1,1,2
    ''' and units 1,5,2,5,6, largest groups of two in both, so arrCriterio(1, 1) grows by 1.
    ''' </summary>
    Private Sub ObterCriterios(ByVal strDezenas As String)

        '0110 11 11 20
        Dim dz91 As String = strDezenas.Substring(8, 1)
        Dim dz71 As String = strDezenas.Substring(6, 1)
        Dim dz51 As String = strDezenas.Substring(4, 1)
        Dim dz31 As String = strDezenas.Substring(2, 1)
        Dim dz11 As String = strDezenas.Substring(0, 1)
        Dim A As Integer = 0
        Dim posfixo As Integer = 0
        Dim contador As Integer = 0
        Dim contador02 As Integer = 0
        Dim maiorContador01 As Integer = 0
        Dim maiorContador02 As Integer = 0
        ' The Do loop runs once and only lets Exit Do stop early: a count of 3 or more means a
        ' group of four or five, which must be the largest, so that count is kept as is.
        Do While A = 0
            If dz91 = dz71 Then contador = contador + 1
            If dz91 = dz51 Then contador = contador + 1
            If dz91 = dz31 Then contador = contador + 1
            If dz91 = dz11 Then contador = contador + 1
            If contador >= 3 Then Exit Do
            If contador > maiorContador01 Then maiorContador01 = contador
            contador = 0
            ' A digit already counted in a later group is skipped so that group is not scored
            ' twice.
            If dz71 = dz91 Then
            Else
                If dz71 = dz51 Then contador = contador + 1
                If dz71 = dz31 Then contador = contador + 1
                If dz71 = dz11 Then contador = contador + 1
            End If
            If contador >= 3 Then Exit Do
            If contador > maiorContador01 Then maiorContador01 = contador
            contador = 0
            If dz51 = dz71 Or dz51 = dz91 Then
            Else
                If dz51 = dz31 Then contador = contador + 1
                If dz51 = dz11 Then contador = contador + 1
            End If
            If contador > maiorContador01 Then maiorContador01 = contador
            contador = 0
            If dz31 = dz51 Or dz31 = dz71 Or dz31 = dz91 Then
            Else
                If dz31 = dz11 Then contador = contador + 1
            End If
            If contador > maiorContador01 Then maiorContador01 = contador
            ' contador now holds the largest count and becomes the row index below.
            contador = maiorContador01
            Exit Do
        Loop
        '0221 20 11 21
        Dim dz92 As String = strDezenas.Substring(9, 1)
        Dim dz72 As String = strDezenas.Substring(7, 1)
        Dim dz52 As String = strDezenas.Substring(5, 1)
        Dim dz32 As String = strDezenas.Substring(3, 1)
        Dim dz12 As String = strDezenas.Substring(1, 1)
        ' Same scoring on the second digits; contador02 becomes the column index.
        A = 0
        Do While A = 0
            If dz92 = dz72 Then contador02 = contador02 + 1
            If dz92 = dz52 Then contador02 = contador02 + 1
            If dz92 = dz32 Then contador02 = contador02 + 1
            If dz92 = dz12 Then contador02 = contador02 + 1
            If contador02 >= 3 Then Exit Do
            If contador02 > maiorContador02 Then maiorContador02 = contador02
            contador02 = 0
            If dz72 = dz92 Then
            Else
                If dz72 = dz52 Then contador02 = contador02 + 1
                If dz72 = dz32 Then contador02 = contador02 + 1
                If dz72 = dz12 Then contador02 = contador02 + 1
            End If
            If contador02 >= 3 Then Exit Do
            If contador02 > maiorContador02 Then maiorContador02 = contador02
            contador02 = 0
            If dz52 = dz72 Or dz52 = dz92 Then
            Else
                If dz52 = dz32 Then contador02 = contador02 + 1
                If dz52 = dz12 Then contador02 = contador02 + 1
            End If
            If contador02 > maiorContador02 Then maiorContador02 = contador02
            contador02 = 0
            If dz32 = dz52 Or dz32 = dz72 Or dz32 = dz92 Then
            Else
                If dz32 = dz12 Then contador02 = contador02 + 1
            End If
            If contador02 > maiorContador02 Then maiorContador02 = contador02
            contador02 = maiorContador02
            Exit Do
        Loop
        Dim indexOK As Integer = 0
        Dim valor As Integer = 0
        indexOK = contador
        posfixo = contador02
        ' Both indexes are at most 4, inside the 0 to 5 bounds of arrCriterio.
        valor = arrCriterio.GetValue(indexOK, posfixo)
        valor = valor + 1
        arrCriterio.SetValue(valor, indexOK, posfixo)


    End Sub
    ''' <summary>
    ''' Parses one result line: up to four leading non-blank characters, one separator, then six
    ''' two-digit numbers, each followed by one character (18 characters read). The numbers are
    ''' sorted, and the six five-number subsets are generated through the shared index variables and
    ''' loopUm to loopQuatro.
    ''' </summary>
    Private Sub ObterQuinasDaSena(ByVal strSena As String)

        Dim z As String = ""
        Dim posInicial As Integer = 0
        posInicial = 0
        ' posInicial stops at the first blank or at 4, so a line with a four-character leading
        ' field gives posInicial 4 and the numbers are read from index 5.
        Do
            Dim strDigito As String = Trim(strSena.Substring(posInicial, 1))
            If strDigito = "" Then Exit Do
            z = z & strDigito
            posInicial = posInicial + 1
        Loop While posInicial <= 3

        Dim strD_Quinas As String = strSena.Substring(posInicial + 1, 18)

        ' The numbers sit at offsets 0, 3, 6, 9, 12 and 15 of the 18 characters, one separator
        ' character between each.
        Dim D1 As Integer = Integer.Parse(strD_Quinas.Substring(0, 2))
        Dim D2 As Integer = Integer.Parse(strD_Quinas.Substring(3, 2))
        Dim D3 As Integer = Integer.Parse(strD_Quinas.Substring(6, 2))
        Dim D4 As Integer = Integer.Parse(strD_Quinas.Substring(9, 2))
        Dim D5 As Integer = Integer.Parse(strD_Quinas.Substring(12, 2))
        Dim D6 As Integer = Integer.Parse(strD_Quinas.Substring(15, 2))

        Dim seis(5) As Integer
        seis(0) = D1
        seis(1) = D2
        seis(2) = D3
        seis(3) = D4
        seis(4) = D5
        seis(5) = D6

        ' Sorting makes every subset come out in ascending order.
        System.Array.Sort(seis)
        arrDezenasDaSena.Clear()

        Dim Z1 As String = Format(CInt(seis.GetValue(0)), "0#")
        arrDezenasDaSena.Add(Z1)
        Dim Z2 As String = Format(CInt(seis.GetValue(1)), "0#")
        arrDezenasDaSena.Add(Z2)
        Dim Z3 As String = Format(CInt(seis.GetValue(2)), "0#")
        arrDezenasDaSena.Add(Z3)
        Dim Z4 As String = Format(CInt(seis.GetValue(3)), "0#")
        arrDezenasDaSena.Add(Z4)
        Dim Z5 As String = Format(CInt(seis.GetValue(4)), "0#")
        arrDezenasDaSena.Add(Z5)
        Dim Z6 As String = Format(CInt(seis.GetValue(5)), "0#")
        arrDezenasDaSena.Add(Z6)


        'QUINA FECHADA:MONTAGEM DE SENA COM 6 DEZENAS
        indexZero = 0
        For i As Integer = indexZero To 1 Step 1
            strZero = arrDezenasDaSena(indexZero)
            indexUm = indexZero + 1
            indexZero = indexZero + 1
            loopUm()
        Next

    End Sub
    ''' <summary>
    ''' Chooses the second number from the positions after the first; indexDois is set for the next
    ''' level before indexUm moves on.
    ''' </summary>
    Private Sub loopUm()

        For i As Integer = indexUm To 2 Step 1
            strUm = arrDezenasDaSena(indexUm)
            indexDois = indexUm + 1
            indexUm = indexUm + 1
            loopDois()
        Next

    End Sub
    ''' <summary>
    ''' Third number, from positions after the second, up to index 3.
    ''' </summary>
    Private Sub loopDois()

        For i As Integer = indexDois To 3 Step 1
            strDois = arrDezenasDaSena(indexDois)
            indexTres = indexDois + 1
            indexDois = indexDois + 1
            loopTres()
        Next

    End Sub
    ''' <summary>
    ''' Fourth number, from positions after the third, up to index 4.
    ''' </summary>
    Private Sub loopTres()

        For i As Integer = indexTres To 4 Step 1
            strTres = arrDezenasDaSena(indexTres)
            indexQuatro = indexTres + 1
            indexTres = indexTres + 1
            loopQuatro()
        Next

    End Sub
    ''' <summary>
    ''' The innermost level uses i directly for the last number and writes each subset twice:
    ''' undashed into arrQuinasDaSena for ObterCriterios, and dashed into lstQ for ObterOcorrencias.
    ''' </summary>
    Private Sub loopQuatro()

        For i As Integer = indexQuatro To 5 Step 1
            strQuatro = arrDezenasDaSena(i)
            Dim strQ As String = strZero & strUm & strDois & strTres & strQuatro
            arrQuinasDaSena.Add(strQ)
            lstQ.Items.Add(strZero & "-" & strUm & "-" & strDois & "-" & strTres & "-" & strQuatro)
            lblQ.Text = arrQuinasDaSena.Count
        Next

    End Sub
    ''' <summary>
    ''' Scores every subset in lstQ again with the summing rule of
    ''' ObterCriteriosDasQuinasDosResultados and shows how many scored exactly 2 on units (lbl2C)
    ''' and on tens (lbl2L).
    ''' </summary>
    Private Sub ObterOcorrencias()

        duplaOcorrenciaPorColuna = 0
        duplaOcorrenciaPorLinha = 0
        For X As Integer = 0 To lstQ.Items.Count - 1 Step 1
            Dim strDezenas As String = lstQ.Items(X)
            If strDezenas <> "" Then ObterCriteriosDasQuinasDosResultados(strDezenas)
        Next X
        lbl2C.Text = duplaOcorrenciaPorColuna
        lbl2L.Text = duplaOcorrenciaPorLinha
    End Sub
    ''' <summary>
    ''' Reads the dashed layout: tens digits at 0, 3, 6, 9, 12 and units digits at 1, 4, 7, 10, 13.
    ''' Unlike ObterCriterios, counts from all groups are added, so each score equals five minus the
    ''' number of distinct digits: 01-05-12-15-26 has tens 0,0,1,1,2 (three distinct) and scores 2,
    ''' as does 01-02-03-15-26 with a group of three.
    ''' </summary>
    Private Sub ObterCriteriosDasQuinasDosResultados(ByVal strDezenas As String)

        Dim dz91 As String = strDezenas.Substring(12, 1)
        Dim dz71 As String = strDezenas.Substring(9, 1)
        Dim dz51 As String = strDezenas.Substring(6, 1)
        Dim dz31 As String = strDezenas.Substring(3, 1)
        Dim dz11 As String = strDezenas.Substring(0, 1)
        Dim A As Integer = 0
        Dim posfixo As Integer = 0
        Dim contador As Integer = 0
        Dim contador02 As Integer = 0

        Do While A = 0
            If dz91 = dz71 Then contador = contador + 1
            If dz91 = dz51 Then contador = contador + 1
            If dz91 = dz31 Then contador = contador + 1
            If dz91 = dz11 Then contador = contador + 1
            ' Stopping at 3 does not change the sum: three or more means the groups seen already
            ' hold all five digits, so later groups would add nothing.
            If contador >= 3 Then Exit Do
            If dz71 = dz91 Then
            Else
                If dz71 = dz51 Then contador = contador + 1
                If dz71 = dz31 Then contador = contador + 1
                If dz71 = dz11 Then contador = contador + 1
            End If
            If contador >= 3 Then Exit Do
            If dz51 = dz71 Or dz51 = dz91 Then
            Else
                If dz51 = dz31 Then contador = contador + 1
                If dz51 = dz11 Then contador = contador + 1

            End If
            If contador >= 3 Then Exit Do
            If dz31 = dz51 Or dz31 = dz71 Or dz31 = dz91 Then
            Else
                If dz31 = dz11 Then contador = contador + 1
            End If

            Exit Do
        Loop
        ''''''0221 20 11 21
        Dim dz92 As String = strDezenas.Substring(13, 1)
        Dim dz72 As String = strDezenas.Substring(10, 1)
        Dim dz52 As String = strDezenas.Substring(7, 1)
        Dim dz32 As String = strDezenas.Substring(4, 1)
        Dim dz12 As String = strDezenas.Substring(1, 1)
        A = 0

        Do While A = 0
            If dz92 = dz72 Then contador02 = contador02 + 1
            If dz92 = dz52 Then contador02 = contador02 + 1
            If dz92 = dz32 Then contador02 = contador02 + 1
            If dz92 = dz12 Then contador02 = contador02 + 1
            If contador02 >= 3 Then Exit Do
            If dz72 = dz92 Then
            Else
                If dz72 = dz52 Then contador02 = contador02 + 1
                If dz72 = dz32 Then contador02 = contador02 + 1
                If dz72 = dz12 Then contador02 = contador02 + 1
            End If
            If contador02 >= 3 Then Exit Do
            If dz52 = dz72 Or dz52 = dz92 Then
            Else
                If dz52 = dz32 Then contador02 = contador02 + 1
                If dz52 = dz12 Then contador02 = contador02 + 1

            End If
            If contador02 >= 3 Then Exit Do
            If dz32 = dz52 Or dz32 = dz72 Or dz32 = dz92 Then
            Else
                If dz32 = dz12 Then contador02 = contador02 + 1
            End If
            Exit Do
        Loop
        ' These counters are reset only in ObterOcorrencias, so each call to it starts from zero.
        If contador02 = 2 Then duplaOcorrenciaPorColuna = duplaOcorrenciaPorColuna + 1
        If contador = 2 Then duplaOcorrenciaPorLinha = duplaOcorrenciaPorLinha + 1
        Dim indexOK As Integer = 0
        Dim valor As Integer = 0
        indexOK = contador
        posfixo = contador02
        ' The summed score also lies in 0 to 4, and these increments land after MostrarCriterios
        ' has already filled the grid.
        valor = arrCriterio.GetValue(indexOK, posfixo)
        valor = valor + 1
        arrCriterio.SetValue(valor, indexOK, posfixo)



    End Sub

    ''' <summary>
    ''' Removes the list entry whose object is the selected item (Is compares references), then
    ''' rebuilds arrQuinaFechada from the remaining dashed text so the next Gerar Sena works on what
    ''' is left. With nothing selected, nothing matches, the walk reaches the end and only the
    ''' rebuild happens.
    ''' </summary>
    Private Sub btnExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click

        Dim achou As Boolean = True
        Dim X As Integer = 0
        While achou = True
            If lstQuinaFechada.Items.Count <= 0 Then Exit Sub
            ' X advances only when nothing was removed, because removing at X shifts the next
            ' entry into X.
            If lstQuinaFechada.Items(X) Is lstQuinaFechada.SelectedItem Then
                lstQuinaFechada.Items.RemoveAt(X)
            Else
                X = X + 1
            End If
            If X >= lstQuinaFechada.Items.Count Then Exit While
        End While

        lblTotal.Text = lstQuinaFechada.Items.Count
        lblSel.Text = ""

        ' Clears any selection left on the first entry after the removal.
        If lstQuinaFechada.Items.Count > 0 Then lstQuinaFechada.SetSelected(0, False)
        arrQuinaFechada.Clear()
        Dim strDezena As String
        For X = 0 To lstQuinaFechada.Items.Count - 1 Step 1
            strDezena = lstQuinaFechada.Items(X)
            Dim strArrQuinaFechada As String = ""
            ' Offsets 0, 3, 6, 9 and 12 undo the dashes, e.g. 05-12-23-34-47 back to 0512233447.
            strArrQuinaFechada = strDezena.Substring(0, 2)
            strArrQuinaFechada = strArrQuinaFechada & strDezena.Substring(3, 2)
            strArrQuinaFechada = strArrQuinaFechada & strDezena.Substring(6, 2)
            strArrQuinaFechada = strArrQuinaFechada & strDezena.Substring(9, 2)
            strArrQuinaFechada = strArrQuinaFechada & strDezena.Substring(12, 2)
            arrQuinaFechada.Add(strArrQuinaFechada)

        Next X
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button being unchecked as well as the one being checked, so
    ''' switching options runs the selection twice; SelecionarItensQF reads whichever button is
    ''' checked at that moment.
    ''' </summary>
    Private Sub rdDuplaL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdDuplaL.CheckedChanged
        'Analizar Quina por Quina e selecionar as que atendem ao critério 2/L

        lstQuinaFechada.ClearSelected()
        ' Clearing first means only entries meeting the current option stay selected.
        SelecionarItensQF()
        lblSel.Text = itensSelecionados

    End Sub

    Private Sub rdDuplaC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdDuplaC.CheckedChanged
        'Analizar Quina por Quina e selecionar as que atendem ao critério 2/C
        lstQuinaFechada.ClearSelected()
        SelecionarItensQF()
        lblSel.Text = itensSelecionados

    End Sub
    ''' <summary>
    ''' Scores each dashed game with the summing rule of ObterCriteriosDasQuinasDosResultados, on
    ''' units digits for 2/C and tens digits for 2/L, and selects those scoring exactly 2. If
    ''' neither option is checked it returns at the first entry, leaving the count at 0.
    ''' </summary>
    Private Sub SelecionarItensQF()
        itensSelecionados = 0
        Dim strQ As String
        For X As Integer = 0 To lstQuinaFechada.Items.Count - 1 Step 1
            strQ = lstQuinaFechada.Items(X)
            Dim contadorC As Integer = 0
            Dim contadorL As Integer = 0
            If rdDuplaC.Checked = True Then

                ' Units digits sit at offsets 1, 4, 7, 10 and 13 of NN-NN-NN-NN-NN.
                Dim dz91 As String = strQ.Substring(13, 1)
                Dim dz71 As String = strQ.Substring(10, 1)
                Dim dz51 As String = strQ.Substring(7, 1)
                Dim dz31 As String = strQ.Substring(4, 1)
                Dim dz11 As String = strQ.Substring(1, 1)

                Dim A As Integer = 0
                Do While A = 0
                    If dz91 = dz71 Then contadorC = contadorC + 1
                    If dz91 = dz51 Then contadorC = contadorC + 1
                    If dz91 = dz31 Then contadorC = contadorC + 1
                    If dz91 = dz11 Then contadorC = contadorC + 1
                    If contadorC >= 3 Then Exit Do
                    If dz71 = dz91 Then
                    Else
                        If dz71 = dz51 Then contadorC = contadorC + 1
                        If dz71 = dz31 Then contadorC = contadorC + 1
                        If dz71 = dz11 Then contadorC = contadorC + 1
                    End If
                    If contadorC >= 3 Then Exit Do
                    If dz51 = dz71 Or dz51 = dz91 Then
                    Else
                        If dz51 = dz31 Then contadorC = contadorC + 1
                        If dz51 = dz11 Then contadorC = contadorC + 1

                    End If
                    If contadorC >= 3 Then Exit Do
                    If dz31 = dz51 Or dz31 = dz71 Or dz31 = dz91 Then
                    Else
                        If dz31 = dz11 Then contadorC = contadorC + 1
                    End If

                    Exit Do
                Loop


                ' Example: 01-11-22-32-45 has units 1,1,2,2,5, three distinct, so it scores 2 and
                ' is selected.
                If contadorC = 2 Then
                    lstQuinaFechada.SelectedIndex = X
                    itensSelecionados = itensSelecionados + 1
                End If

            ElseIf rdDuplaL.Checked = True Then

                ' Tens digits sit at offsets 0, 3, 6, 9 and 12.
                Dim dz91 As String = strQ.Substring(12, 1)
                Dim dz71 As String = strQ.Substring(9, 1)
                Dim dz51 As String = strQ.Substring(6, 1)
                Dim dz31 As String = strQ.Substring(3, 1)
                Dim dz11 As String = strQ.Substring(0, 1)
                '0110 11 11 20
                Dim A As Integer = 0
                Do While A = 0
                    If dz91 = dz71 Then contadorL = contadorL + 1
                    If dz91 = dz51 Then contadorL = contadorL + 1
                    If dz91 = dz31 Then contadorL = contadorL + 1
                    If dz91 = dz11 Then contadorL = contadorL + 1
                    If contadorL >= 3 Then Exit Do
                    If dz71 = dz91 Then
                    Else
                        If dz71 = dz51 Then contadorL = contadorL + 1
                        If dz71 = dz31 Then contadorL = contadorL + 1
                        If dz71 = dz11 Then contadorL = contadorL + 1

                    End If
                    If contadorL >= 3 Then Exit Do
                    If dz51 = dz71 Or dz51 = dz91 Then
                    Else
                        If dz51 = dz31 Then contadorL = contadorL + 1
                        If dz51 = dz11 Then contadorL = contadorL + 1

                    End If
                    If contadorL >= 3 Then Exit Do
                    If dz31 = dz51 Or dz31 = dz71 Or dz31 = dz91 Then
                    Else
                        If dz31 = dz11 Then contadorL = contadorL + 1
                    End If

                    Exit Do
                Loop
                If contadorL = 2 Then
                    lstQuinaFechada.SelectedIndex = X
                    itensSelecionados = itensSelecionados + 1
                End If


            Else
                Exit Sub
            End If

        Next X
    End Sub

    ''' <summary>
    ''' Returns the six-number games through arrCard as 12-character strings and adds the dashed
    ''' text to frmMega's list, updating its count after each game, then closes this form.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        arrCard.Clear()
        For X As Integer = 0 To lstJoinSena.Items.Count - 1 Step 1
            Dim strSena As String = lstJoinSena.Items(X)
            Dim strAUX As String = ""
            ' Offsets 0, 3, 6, 9, 12 and 15 strip the dashes, e.g. 01-02-03-04-05-06 back to
            ' 010203040506.
            strAUX = strSena.Substring(0, 2)
            strAUX = strAUX & strSena.Substring(3, 2)
            strAUX = strAUX & strSena.Substring(6, 2)
            strAUX = strAUX & strSena.Substring(9, 2)
            strAUX = strAUX & strSena.Substring(12, 2)
            strAUX = strAUX & strSena.Substring(15, 2)
            arrCard.Add(strAUX)
            frmMega.lstS.Items.Add(strSena)
            frmMega.lblT.Text = frmMega.lstS.Items.Count
        Next X
        Me.Close()
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class

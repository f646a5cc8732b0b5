Imports System.IO
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub


    Private Sub rdTodas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LimparAoMudarCriterio()
    End Sub

    Private Sub rdUmaUma_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LimparAoMudarCriterio()
    End Sub

    Private Sub rdDuasUma_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LimparAoMudarCriterio()
    End Sub

    Private Sub rdUmaDuas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LimparAoMudarCriterio()
    End Sub

    Private Sub rdDuasDuas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LimparAoMudarCriterio()
    End Sub
    
    'Fução que retorn o Sequencial do Sorteio, Verificando no Arquivo de Resultado (.txt).
    'Este arquivo de resultados (.txt) deve ter no mínimo 500 Concursos gravados,
    'se o número encontrado for 0 (Zero) signigica que o arquivo está danificado.
    Private Function SequencialDoUltimoSorteio() As String
        Dim strUltimoSequencia, strResultado, strSeq, strSequencial As String
        Dim intPosicao, i As Integer
        Dim intSeq As Integer

        'Pegando o Resultado do Sorteio.
        Dim arquivoResultado As FileInfo

        ' The file is looked up in the program folder, not in the process working directory.
        strResultado = Application.StartupPath
        strResultado = strResultado & "\MegaResultado.txt"

        arquivoResultado = New FileInfo(strResultado)

        If arquivoResultado.Exists Then

        Else
            MsgBox("Arquivo de resultados da MegaSena -MegaResultado.txt- danificado ou inexistente na pasta de instalação do programa. Obtenha outro atualizado e copie para a pasta. ", MsgBoxStyle.Critical, "Problemas no arquivo de resultados...")
            SequencialDoUltimoSorteio = "0"
            Exit Function
        End If

        ' The RichTextBox is used to read the file, and arrResultado keeps all its lines after
        ' this call.
        rtfResultado.LoadFile(strResultado, RichTextBoxStreamType.PlainText)
        arrResultado = rtfResultado.Lines

        ' intPosicao is the last index, so the check below requires at least 500 lines, blank ones
        ' included.
        intPosicao = arrResultado.Length - 1

        'Arquivo de Resultado deve ter no mínimo 500 concursos gravados.
        If intPosicao < 499 Then
            MsgBox("Arquivo de resultados da MegaSena -MegaResultado.txt- danificado ou inexistente na pasta de instalação do programa. Obtenha outro atualizado e copie para a pasta. ", MsgBoxStyle.Critical, "Problemas no arquivo de resultados...")
            SequencialDoUltimoSorteio = "0"
            Exit Function
        End If

        strSequencial = ""

        ' Only the last non-empty line is read; blank lines at the end are skipped.
        For i = intPosicao To 0 Step -1
            strUltimoSequencia = arrResultado.GetValue(i)

            If strUltimoSequencia = "" Then
            Else
                ' Any line shorter than 27 characters is treated as damaged and gives "0".
                If strUltimoSequencia.Length < 27 Then
                    MsgBox("Arquivo de resultados da MegaSena -MegaResultado.txt- danificado ou inexistente na pasta de instalação do programa. Obtenha um outro atualizado e copie para a pasta. ", MsgBoxStyle.Critical, "Problemas no arquivo de resultados...")
                    SequencialDoUltimoSorteio = "0"
                    Exit Function
                End If

                intSeq = 0

                ' The first four characters are taken as the draw number.
                For intSeq = 0 To 3
                    strSeq = strUltimoSequencia.Substring(intSeq, 1)
                    If strSeq = "" Then
                        Exit For
                    Else
                        strSequencial = strSequencial & strSeq
                    End If
                Next

                If strSequencial = "" Then
                    SequencialDoUltimoSorteio = "0"
                    Exit Function
                Else
                    Try
                        intSeq = Integer.Parse(strSequencial)
                    Catch ex As Exception
                        MsgBox("Arquivo de resultados da MegaSena -MegaResultado.txt- danificado ou inexistente na pasta de instalação do programa. Obtenha um outro atualizado e copie para a pasta. ", MsgBoxStyle.Critical, "Problemas no arquivo de resultados...")
                        SequencialDoUltimoSorteio = "0"
                        Exit Function
                    End Try

                    ' The four characters are returned as read, so leading zeros stay; the parse
                    ' above only checks that they form an integer. Every failure in this function
                    ' returns "0".
                    SequencialDoUltimoSorteio = strSequencial
                    Exit Function

                End If
            End If
        Next

        SequencialDoUltimoSorteio = "0"
    End Function

    'sub que limpa o txtConferir.text e dvwAcerto.rows
    Private Sub LimparTxtAcerto()
        dvwAcerto.Rows.Clear()
        txtAcerto.Visible = False

    End Sub

    'Sub que mostra no dvwAcerto os Jogos que tiveram acerto na Mega-Sena
    Public Sub MostrarAcertosParaSena()
        Dim strAcerto As String
        Dim intContador As Integer

        If arrSena.Count > 0 Then

        Else

        End If

        For intContador = 0 To arrSenaInt.Length - 1

            If CInt(arrSenaInt.GetValue(intContador)) = 0 Then

            Else
                strAcerto = intContador + 1 & " - " & arrSenaInt.GetValue(intContador) & " * " & arrSenaStr.GetValue(intContador)

                ' Only entries with a nonzero count get a row. The first column is the 1-based
                ' position, and arrSenaStr needs at least as many items as arrSenaInt.
                dvwAcerto.Rows.Add(New Object() {CStr(intContador + 1), CStr(arrSenaInt.GetValue(intContador)), CStr(arrSenaStr.GetValue(intContador))})
            End If

        Next

    End Sub

    'Sub que mosta no dvwAcerto os jogos que tiveram acerto na Quina
    Private Sub MostrarAcertosParaQuina()
        Dim strAcerto As String
        Dim intPosArray, intContador As Integer

        If arrQuina.Count > 0 Then
            For intPosArray = 0 To arrQuina.Count - 1

            Next
        Else

        End If

        For intContador = 0 To arrQuinaInt.Length - 1

            If CInt(arrQuinaInt.GetValue(intContador)) = 0 Then

            Else
                strAcerto = intContador + 1 & " - " & arrQuinaInt.GetValue(intContador) & " * " & arrQuinaStr.GetValue(intContador)

                ' Same rule as for the Sena: zero counts are skipped and the position is shown
                ' 1-based.
                dvwAcerto.Rows.Add(New Object() {CStr(intContador + 1), CStr(arrQuinaInt.GetValue(intContador)), CStr(arrQuinaStr.GetValue(intContador))})
            End If

        Next

    End Sub

    'Sub que mostra no dvwAcerto os jogos que tiveram acero na Quadra
    Private Sub MostrarAcertosParaQuadra()
        Dim strAcerto, strAcertoGeral, strConferir As String
        Dim intPosArray, intContador As Integer

        If arrQuadra.Count > 0 Then
            'Percorrendo o vetor para ver se Existe Jogos com acerto para Quadra.
            For intPosArray = 0 To arrQuadra.Count - 1
                strAcertoGeral = arrQuadra.Item(intPosArray)
            Next
        Else
            strConferir = "Sem acerto para Quadra."
        End If

        For intContador = 0 To arrQuadraInt.Length - 1

            If CInt(arrQuadraInt.GetValue(intContador)) = 0 Then

            Else
                strAcerto = intContador + 1 & " - " & arrQuadraInt.GetValue(intContador) & " * " & arrQuadraStr.GetValue(intContador)

                ' Same rule as for the Sena: zero counts are skipped and the position is shown
                ' 1-based.
                dvwAcerto.Rows.Add(New Object() {CStr(intContador + 1), CStr(arrQuadraInt.GetValue(intContador)), CStr(arrQuadraStr.GetValue(intContador))})
            End If

        Next

    End Sub 'MostrarAcertosParaQuadra


    Private Sub lstAcerto_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)

    End Sub

    Private Sub dlgSaveFileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim strArquivo As String

        Dim vSave As SaveFileDialog = CType(sender, SaveFileDialog)

        strArquivo = vSave.FileName

        Dim existeArquivo As Boolean = System.IO.File.Exists(strArquivo)

        If existeArquivo = True Then

        Else

            MsgBox("Selecione um arquivo com jogos da mega-sena(.mse)!", MsgBoxStyle.OkOnly, "Arquivo inválido...")
            ' Setting Cancel keeps the dialog open, so only an existing file can be accepted.
            e.Cancel = True

        End If

    End Sub


    'Function que Completar uma Quina de 5 dezenas para uma Mega de 6 dezenas
    'Recebe um String com 5 dezenas.
    'Se completou retorn o String com 6 dezenas, com a 6º dezena acrescentada ao final.
    'Observe que a 6º dezena não estará entre as 5 dezenas que o String contém.
    Public Function CompletarQuina(ByVal strQuinaRecebida As String) As String
        Dim intContador, intQtdDezenas, intContadorLoop As Integer
        Dim arrQuinas As ArrayList
        Dim boolacertou As Boolean
        Dim strSeisDezenas, strdez As String

        intContador = 0
        boolacertou = False

        arrQuinas = New ArrayList()
        intQtdDezenas = arrNum.Count

        strSeisDezenas = ""

        Do While boolacertou = False

            intContador = intContador + 1

            Randomize()

            'Pegando aleatoriamente a 6º Dezena acercentada para completar a Mega de 6 dezenas.
            Dim intSorteioAleatorio As Integer = CInt(Int((intQtdDezenas * Rnd()) + 1))

            'Pegando a 6º Dezena.
            strdez = arrNum(intSorteioAleatorio - 1)

            'Se q 6º dezena for uma das 5 já existente, pegar outra até que se complete com uma dezena inexistente.
            arrQuinas.Clear()

            For intContadorLoop = 0 To strQuinaRecebida.Length - 2 Step 2
                arrQuinas.Add(strQuinaRecebida.Substring(intContadorLoop, 2))
            Next

            ' strSeisDezenas is reset for every piece, so a duplicate found at any position leaves
            ' it "" and another number is drawn.
            For intContadorLoop = 0 To arrQuinas.Count - 1

                strSeisDezenas = ""

                If strdez = arrQuinas(intContadorLoop) Then
                    'Significa que a dezena a ser completada já existe.
                    boolacertou = False
                    Exit For
                Else
                    'Significa que a dezena a ser completada não duplica com nenhuma já existente.
                    strSeisDezenas = strQuinaRecebida & strdez
                    boolacertou = True

                End If
            Next

            ' After ten draws the loop stops anyway. If the tenth draw was a duplicate the result
            ' is "". An empty strQuinaRecebida also ends with "" after ten draws.
            If intContador >= 10 Then
                boolacertou = True
            End If

        Loop

        ' The result is not sorted. Example: "0105101520" completed with 33 gives "010510152033".
        CompletarQuina = strSeisDezenas

    End Function


    'Função que verifica quantos numeros são idênticos entre duas strings. Cada um representando 5 de seis dezenas completando assim um quina

    Public Function CompararDezenas(ByVal strA As String, ByVal strB As String) As Integer
        Dim intTotalIguais, intContador1, intContador2, intTamanhoString1, intTamanhoString2 As Integer
        Dim strComp1, strComp2 As String
        Dim arraist1, arraist2 As ArrayList

        ' Counts every equal pair of two-character pieces, so a number repeated in either string
        ' counts more than once. Example: "0102030405" against "010203040506" gives 5.
        intTotalIguais = 0

        'pegar o conteudo da primeira string e colocar num arraylist
        arraist1 = New ArrayList()
        arraist2 = New ArrayList()

        arraist1.Clear()
        arraist2.Clear()

        ' Empty input returns 0, as does an odd length of strA.
        If strA.Length <= 0 Or strB.Length <= 0 Then
            Return intTotalIguais
        End If

        If strA.Length Mod 2 = 0 And strA.Length Mod 2 = 0 Then

        Else
            Return intTotalIguais
        End If

        intContador1 = 0

        For intContador1 = 0 To strA.Length - 2 Step 2
            strComp1 = strA.Substring(intContador1, 2)
            arraist1.Add(strComp1)
        Next

        intContador2 = 0

        For intContador2 = 0 To strB.Length - 2 Step 2
            strComp2 = strB.Substring(intContador2, 2)
            arraist2.Add(strComp2)
        Next

        strComp1 = ""
        strComp2 = ""

        For intContador1 = 0 To arraist1.Count - 1
            strComp1 = arraist1(intContador1)
            For intContador2 = 0 To arraist2.Count - 1
                strComp2 = arraist2(intContador2)
                If strComp2 = strComp1 Then
                    intTotalIguais = intTotalIguais + 1
                End If
            Next 'fecha for da outra string formada com duas dezenas.

        Next 'fecha for da primeira string formada com duas dezenas.

        Return intTotalIguais

    End Function

    'funcao que junta duas quinas e retorna uma sena
    Public Function JoinQuinaToSena(ByVal strQ1 As String, ByVal strQ2 As String) As String
        Dim intContador1, intContador2, intContador3 As Integer
        Dim strComp1, strComp2, strSena As String
        Dim arraist1, arraist2 As ArrayList

        strSena = ""

        arraist1 = New ArrayList()
        arraist2 = New ArrayList()

        arraist1.Clear()
        arraist2.Clear()

        intContador1 = 0

        For intContador1 = 0 To strQ1.Length - 2 Step 2
            strComp1 = strQ1.Substring(intContador1, 2)
            arraist1.Add(strComp1)
        Next

        intContador2 = 0

        For intContador2 = 0 To strQ2.Length - 2 Step 2
            strComp2 = strQ2.Substring(intContador2, 2)
            arraist2.Add(strComp2)
        Next

        strComp1 = ""
        strComp2 = ""

        For intContador1 = 0 To arraist1.Count - 1
            strComp1 = arraist1(intContador1)

            For intContador2 = 0 To arraist2.Count - 1
                strComp2 = arraist2(intContador2)
                If strComp1 = strComp2 Then
                    'acumula na sena as dezenas iguais
                    strSena = strSena & strComp1

                    'removendo a dezena repetida do arraylist 2
                    arraist2.RemoveAt(intContador2)
                    Exit For 'sai de for.
                Else
                    ' A piece of strQ1 with no match is appended when the inner loop reaches the
                    ' last remaining item of arraist2.
                    If intContador2 = arraist2.Count - 1 Then
                        strSena = strSena & strComp1
                    End If
                End If
            Next 'final for strComp2.

            'pegando a ultima parcela da sena
            'pegando a ultima dezena do ultimo loop.
            If intContador1 = arraist1.Count - 1 Then
                ' After the last piece of strQ1, the one number left in arraist2 is the one strQ1
                ' lacked. Example: "0102030405" and "0102030406" give 01 to 04 from matches, 05
                ' when no match remains, then 06, so "010203040506". This needs exactly four
                ' shared numbers; with five, arraist2 is empty here.
                strSena = strSena & arraist2(0)
            End If

        Next 'final for strComp1.

        Return strSena

    End Function

    'funcao que pega uma string de seis dezenas e ordena-lhe.

    Public Function OrdenarSeisDezenas(ByVal strDezenas As String) As String
        Dim intDez1, intDez2, intDez3, intDez4, intDez5, intDez6 As Integer
        Dim intContaOrdenacao() As Integer
        Dim strOrd1, strOrd2, strOrd3, strOrd4, strOrd5, strOrd6 As String
        Dim strSena As String

        ' Needs at least 12 characters of two-digit numbers; characters past the twelfth are
        ' dropped. Sorts numerically and pads back to two digits, so "330105101520" becomes
        ' "010510152033". Any parse or length failure returns the input unchanged.
        Try
            intDez1 = Integer.Parse(strDezenas.Substring(0, 2))
            intDez2 = Integer.Parse(strDezenas.Substring(2, 2))
            intDez3 = Integer.Parse(strDezenas.Substring(4, 2))
            intDez4 = Integer.Parse(strDezenas.Substring(6, 2))
            intDez5 = Integer.Parse(strDezenas.Substring(8, 2))
            intDez6 = Integer.Parse(strDezenas.Substring(10, 2))

            'Ordernando as Dezenas.
            ReDim intContaOrdenacao(5)

            intContaOrdenacao(0) = CInt(intDez1)
            intContaOrdenacao(1) = CInt(intDez2)
            intContaOrdenacao(2) = CInt(intDez3)
            intContaOrdenacao(3) = CInt(intDez4)
            intContaOrdenacao(4) = CInt(intDez5)
            intContaOrdenacao(5) = CInt(intDez6)

            Array.Sort(intContaOrdenacao)

            strOrd1 = Format(CInt(intContaOrdenacao.GetValue(0)), "0#")
            strOrd2 = Format(CInt(intContaOrdenacao.GetValue(1)), "0#")
            strOrd3 = Format(CInt(intContaOrdenacao.GetValue(2)), "0#")
            strOrd4 = Format(CInt(intContaOrdenacao.GetValue(3)), "0#")
            strOrd5 = Format(CInt(intContaOrdenacao.GetValue(4)), "0#")
            strOrd6 = Format(CInt(intContaOrdenacao.GetValue(5)), "0#")

            strSena = strOrd1 & strOrd2 & strOrd3 & strOrd4 & strOrd5 & strOrd6

            OrdenarSeisDezenas = strSena
        Catch ex As Exception
            OrdenarSeisDezenas = strDezenas
        End Try

    End Function

    'funçao que começa a mostrar a barra
    Public Sub ThreadBarJoinQuinaToSena()

        Dim fBar As New frmBarJoin()

        fBar.pB.Maximum = 200
        fBar.pB.Minimum = 0
        fBar.pB.Step = 1

        ' ShowDialog blocks the bar thread until the bar form closes or the thread is aborted.
        fBar.ShowDialog()

    End Sub

    Private Sub btnSoQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TransformarQuinaEmSenaFast()
    End Sub


    Private Sub TransformarQuinaEmSenaFast()
        Dim intContadorArray, intContadorArray1 As Integer
        Dim boolFimDoArray, boolExisteDezena As Boolean
        Dim strDez, strDezCorrente, strTestaDez, strComp1, strJoin, strOrdenarSeis As String
        Dim intContadorLoop, intQtd As Integer
        Dim strSena, strComp As String
        Dim intLastArray, intAux As Object

        Dim arrTesteQuinas As New ArrayList()
        Dim arrTesteAcerto As New ArrayList()

        arrTesteQuinas.Clear()
        ' arrTesteQuinas is a copy of arrCard, so the RemoveAt calls below leave the calculated
        ' games in arrCard.
        arrTesteQuinas.AddRange(arrCard)

        arrTesteAcerto.Clear()

        arrJoinSena.Clear()
        boolFimDoArray = False
        boolExisteDezena = False

        If arrTesteQuinas.Count <= 0 Then
            Exit Sub
        End If

        intLastArray = arrTesteQuinas.Count - 1

        barThreadJoin = New Thread(AddressOf Me.ThreadBarJoinQuinaToSena)
        barThreadJoin.Name = "ThreadBarJ"
        ' fimBar is cleared before the bar thread starts, so a True left from an earlier run does
        ' not cancel this one.
        fimBar = False
        barThreadJoin.Start()

        Do While boolFimDoArray <> True

            strDez = CStr(arrTesteQuinas.Item(0))

            If arrTesteQuinas.Count = 1 Then
                boolExisteDezena = True
                boolFimDoArray = True
            Else
                intContadorLoop = 0
                intQtd = arrTesteQuinas.Count
                If intQtd < 6 Then
                Else
                    intQtd = 6
                End If
                ' Each pass compares the first quina with at most the next five, since intQtd is
                ' capped at 6. Only a pair sharing exactly four numbers is joined; 0 to 3 or 5 shared
                ' numbers send the first quina to CompletarQuina instead.
                For intContadorLoop = 1 To intQtd - 1

                    'Pegando uma dezena do array arrCard
                    strTestaDez = CStr(arrTesteQuinas.Item(intContadorLoop))
                    'testar se sãoduas dezenas do mesmo [SENA]
                    Select Case CompararDezenas(strDez, strTestaDez)
                        Case 0
                            boolExisteDezena = True
                        Case 1
                            boolExisteDezena = True
                        Case 2
                            boolExisteDezena = True
                        Case 3
                            boolExisteDezena = True
                        Case 5
                            boolExisteDezena = True
                        Case 4
                            'junta as duas quinas formando uma sena.
                            strJoin = JoinQuinaToSena(strDez, strTestaDez)

                            'remove as duas quinas já utilizadas da lista arrTesteQuinas.

                            strOrdenarSeis = OrdenarSeisDezenas(strJoin)

                            arrJoinSena.Add(strOrdenarSeis)

                            ' The later index is removed first. intContadorLoop is at least 1, so
                            ' the first quina is still at index 0 for the next RemoveAt.
                            arrTesteQuinas.RemoveAt(intContadorLoop)
                            arrTesteQuinas.RemoveAt(0)

                            boolExisteDezena = False

                            Exit For

                    End Select
                Next
            End If

            ' A quina with no partner gets a random sixth number. If CompletarQuina gives up it
            ' returns "" and no game is added, but the quina is still removed.
            If boolExisteDezena = True Then

                boolExisteDezena = False
                strComp = CompletarQuina(strDez)
                If strComp = "" Then
                Else
                    strComp1 = OrdenarSeisDezenas(strComp)
                    arrJoinSena.Add(strComp1)
                End If

                arrTesteQuinas.RemoveAt(0)
            End If

            If arrTesteQuinas.Count = 0 Then
                Exit Do
            Else
                ' Cancelling here leaves arrJoinSena partly processed and returns
                ' before the steps below.
                If fimBar = True Then
                    barThreadJoin.Abort()
                    Exit Sub
                End If
            End If

        Loop 'fechou o Loop While


        For intContadorArray1 = 0 To arrJoinSena.Count - 1
            strComp1 = arrJoinSena.Item(intContadorArray1)
            strComp = strComp1.Substring(0, 2) & " - "
            strComp = strComp & strComp1.Substring(2, 2) & " - "
            strComp = strComp & strComp1.Substring(4, 2) & " - "
            strComp = strComp & strComp1.Substring(6, 2) & " - "
            strComp = strComp & strComp1.Substring(8, 2) & " - "
            strComp = strComp & strComp1.Substring(10, 2)

        Next

        For intContadorArray = 0 To arrTesteAcerto.Count - 1
            strDez = arrTesteAcerto.Item(intContadorArray)
            strTestaDez = strDez.Substring(0, 2) & " - "
            strTestaDez = strTestaDez & strDez.Substring(2, 2) & " - "
            strTestaDez = strTestaDez & strDez.Substring(4, 2) & " - "
            strTestaDez = strTestaDez & strDez.Substring(6, 2) & " - "
            strTestaDez = strTestaDez & strDez.Substring(8, 2)

        Next

        barThreadJoin.Abort()

    End Sub

    'Função que verifica se em um ArrayList de seis dezenas existe uma string passada (cinco dezenas)
    Private Function ExisteDezenasEmArray(ByVal dezenas As String) As Boolean
        Dim strDez, strTestaDez As String
        Dim intContadorArray, ordem As Integer

        If arrJoinSena.Count < 1 Then
            Return False
        End If

        strDez = dezenas

        intContadorArray = 0


        For intContadorArray = 0 To arrJoinSena.Count - 1
            strTestaDez = CStr(arrJoinSena.Item(intContadorArray))
            ' Only a count of 6 returns True; counts 0 to 5 move on to the next item.
            Select Case CompararDezenas(strDez, strTestaDez)
                Case 0
                Case 1
                Case 2
                Case 3
                Case 4
                Case 5
                Case 6
                    Return True
            End Select

        Next

        Return False

    End Function 'ExisteDezenasEmArray

    'Sub que formata e chama forma de mostrar  as Quinas geradas  ao clicar no botão Quina.
    Public Sub MostrarQuinaFechada()
        ' The bar gets its own thread because ShowDialog below blocks this one until
        ' frmQuinaFechada closes.
        barThread = New Thread(AddressOf Me.ThreadBarCalcularJogos)
        barThread.Name = "ThreadBar"
        fimBar = False
        barThread.Start()

        Dim fMegaQuinaFechada As New frmQuinaFechada()
        fMegaQuinaFechada.ShowDialog()

    End Sub


    'Sub que mostra todas as Mega-Senas geradas na ListBox (LstJogosCalculados).
    Public Sub MostrarSenaFechada()

        barThread = New Thread(AddressOf Me.ThreadBarCalcularJogos)
        barThread.Name = "ThreadBar"
        fimBar = False
        barThread.Start()

        Dim i As Integer

        ' Each arrCard entry needs at least 12 characters. It is shown as six two-digit numbers,
        ' e.g. "010510152033" as "01 - 05 - 10 - 15 - 20 - 33".
        For i = 0 To arrCard.Count - 1

            ' fimBar is checked once per game, so a cancel takes effect before the next item is
            ' added.
            If fimBar = True Then
                barThread.Abort()
                LimparFrameMega()
                MsgBox("Operação -Calculando Jogos- foi cancelada...")
                Exit Sub
            End If

            Dim strX As String
            Dim strY As String

            strX = arrCard.Item(i)
            strY = strX.Substring(0, 2) & " - " & strX.Substring(2, 2) & " - " & strX.Substring(4, 2) & " - " & strX.Substring(6, 2) & " - " & strX.Substring(8, 2) & " - " & strX.Substring(10, 2)

            Me.lstJogosCalculados.Items.Add(strY)
            ' totalJogos counts every item in the list box, including any already there. With an
            ' empty arrCard it is not assigned here and keeps its earlier value.
            totalJogos = lstJogosCalculados.Items.Count


        Next

        If totalJogos <= 0 Then
            Me.lstJogosCalculados.Items.Add("Não foi possível criar jogos")
            Me.lstJogosCalculados.Items.Add("para as Dezenas selecionadas")
            Me.lstJogosCalculados.Items.Add("e o Critério escolhido.")
        End If

        barThread.Abort()

        Cursor.Current = Cursors.Default
        Me.lblTotal.Text = CStr(arrCard.Count)

        Try
            ' Cost is the game count times arrValores(0), e.g. 12 games at 4.50 give 54.00;
            ' separators follow the current culture. Any failure, such as a missing or non-numeric
            ' arrValores(0), hides the total label.
            Dim intQtd As Integer = Convert.ToInt32(Me.lblTotal.Text)

            Dim strValor As String = CStr(arrValores(0))

            Dim valor As Single = Convert.ToSingle(arrValores(0))
            Dim total As Single = intQtd * valor
            Me.lblValorTotal.Text = Format(total, "###,###,##0.00")
            Me.lblValorTotal.Visible = True
        Catch ex As Exception
            Me.lblValorTotal.Visible = False
        End Try
    End Sub

    Private Sub rdSena_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LimparAoMudarCriterio()
    End Sub

    Private Sub rdQuina_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LimparAoMudarCriterio()
    End Sub

    Private Sub frmMega_Activated(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


End Class

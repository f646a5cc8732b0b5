Imports System.Management

Partial Public Class frmMainFlow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks position 3 of the ticket. The bound (intTN - 1) - (intFechada - 3) leaves enough later
    ''' numbers for the remaining positions: with 10 marked numbers and intFechada = 5, index 7 is
    ''' the last, leaving 8 and 9 for positions 4 and 5. The bounds rely on intTN being equal to
    ''' arrNum.Count, and indexTres must hold this position's first index on entry.
    ''' </summary>
    Private Sub loopTres()
        ' Aqui eu pego do 1º ao 51; escolho 3; fixo uma dez por vez
        For intFixa As Integer = indexTres To (intTN - 1) - (intFechada - 3)
            ' indexTres moves in step with intFixa and is the index actually read.
            strTres = CStr(arrNum(indexTres))
            ' The next position starts just after this one, so each ticket keeps the arrNum order
            ' and no combination is built twice.
            indexQuatro = indexTres + 1
            indexTres = indexTres + 1
            loopQuatro()
        Next intFixa
    End Sub

    Private Sub loopQuatro()
        ' Aqui eu pego do 1º ao 51; escolho 4; fixo uma dez por vez
        For intFixa As Integer = indexQuatro To (intTN - 1) - (intFechada - 4)
            strQuatro = CStr(arrNum(indexQuatro))
            ' intFechada is the last position index: 4 gives five-number tickets (strZero to
            ' strQuatro), 5 gives six (strZero to strCinco). Any other value builds nothing here.
            If intFechada = 4 Then
                indexQuatro = indexQuatro + 1

                ' If none of these five options is checked, this combination adds no ticket.
                If rdTodas.Checked = True Then
                    ' Aqui eu verifico COMBINACOES: escolhendo 1 de 1 ou 2 de 2 mesmo
                    CardTestQuinaTodas(strZero, strUm, strDois, strTres, strQuatro)
                ElseIf rdUmaUma.Checked = True Then
                    ' Aqui eu verifico COMBINACOES: escolhendo 1 de 1
                    CardTestQuinaUmaUma(strZero, strUm, strDois, strTres, strQuatro)
                ElseIf rdDuasUma.Checked = True Then
                    ' Aqui eu verifico COMBINACOES: escolhendo 2 de 1
                    CardTestQuinaDuasUma(strZero, strUm, strDois, strTres, strQuatro)
                ElseIf rdUmaDuas.Checked = True Then
                    ' Aqui eu verifico COMBINACOES: escolhendo 1 de 2
                    CardTestQuinaUmaDuas(strZero, strUm, strDois, strTres, strQuatro)
                ElseIf rdDuasDuas.Checked = True Then
                    ' Aqui eu verifico COMBINACOES: escolhendo 2 de 2
                    CardTestQuinaDuasDuas(strZero, strUm, strDois, strTres, strQuatro)
                End If

            ElseIf intFechada = 5 Then
                ' indexCinco is set before indexQuatro advances, so position 5 starts right after
                ' the current position 4.
                indexCinco = indexQuatro + 1
                indexQuatro = indexQuatro + 1
                loopCinco()
            End If
        Next intFixa
    End Sub

    ''' <summary>
    ''' Last position; its bound reaches intTN - 1 because no later position needs room.
    ''' </summary>
    Private Sub loopCinco()
        ' Aqui eu pego do 1º ao 51; escolho 5; fixo uma dez por vez
        For intFixa As Integer = indexCinco To (intTN - 1) - 0
            strCinco = CStr(arrNum(indexCinco))
            indexCinco = indexCinco + 1

            If rdTodas.Checked = True Then
                CardTestSenaTodas(strZero, strUm, strDois, strTres, strQuatro, strCinco)
            ElseIf rdUmaUma.Checked = True Then
                Call CardTestSenaUmaUma(strZero, strUm, strDois, strTres, strQuatro, strCinco)
            ElseIf rdDuasUma.Checked = True Then
                Call CardTestSenaDuasUma(strZero, strUm, strDois, strTres, strQuatro, strCinco)
            ElseIf rdUmaDuas.Checked = True Then
                Call CardTestSenaUmaDuas(strZero, strUm, strDois, strTres, strQuatro, strCinco)
            ElseIf rdDuasDuas.Checked = True Then
                Call CardTestSenaDuasDuas(strZero, strUm, strDois, strTres, strQuatro, strCinco)
            End If

        Next intFixa
    End Sub

    ''' <summary>
    ''' Returns False without touching the lists when the fixed-number check fails. On the later
    ''' overlap check the lists are already cleared, so False there leaves no earlier tickets. True
    ''' means arrNum holds the marked numbers in pnlN.Controls order.
    ''' </summary>
    Private Function ObterNumerosSelecionados() As Boolean
        ' Aqui eu crio as variveis que vou utilizar
        Dim arrDezenas As New ArrayList()

        ' *** INICIO Alterações para verificar se Dezena é FIXA
        Dim blDezFixaOK As Boolean = VerificarDezenasFixas()
        If blDezFixaOK = False Then
            Return False
        End If
        ' *** FIM -  Alterações para verificar se Dezena é FIXA

        ' Aqui eu COLOCO as minhas DEZENAS em UM ARRAY
        arrNum.Clear()
        arrCard.Clear()
        lstJogosCalculados.Items.Clear() 'Limpa a lista de Jogos Calculados
        chkTudo.Checked = False 'Limpa o checkbox que Marca todos os Jogos Calculados
        btnCompara.Enabled = False 'Desabilita o botão Comparar Acertos
        arrSena.Clear()
        arrQuina.Clear()
        arrQuadra.Clear()

        ' Every control in pnlN must be a TextBox, or this loop throws InvalidCastException. A
        ' black back color is the marked state set by txtNMouseDown.
        Dim txtN As New TextBox
        ' Aqui eu CONFIRO que Dezena é ‘Selecionada’ na TextBox
        For Each txtN In pnlN.Controls
            If txtN.BackColor.Equals(Color.Black) Then
                arrNum.Add(txtN.Text)
            End If
        Next

        '*** Inicio do bloco para excluir as Fixadas do Array para nao gerar Cartelas Repetidas
        If arrDezFixas.Count > 0 Then
            ' Nothing is removed here: any marked number equal to a fixed one rejects the whole
            ' request. The test compares text, so "5" and "05" count as different.
            Dim intD As Integer
            Dim iNum As String, iFix As String
            For intD = 0 To arrNum.Count - 1
                iNum = arrNum.Item(intD).ToString
                Dim intQtdeF As Integer
                For intQtdeF = 0 To arrDezFixas.Count - 1
                    iFix = arrDezFixas(intQtdeF).ToString
                    If iFix = iNum Then
                        MsgBox("Dezenas marcadas e dezenas fixas são Iguais. Corrija, por favor.", MsgBoxStyle.Information, "Dezenas iguais...")
                        Return False
                    End If
                Next intQtdeF
            Next intD
        End If
        '*** Final do bloco para excluir as Fixadas do Array para nao gerar Cartelas Repetidas

        Return True
    End Function

    ''' <summary>
    ''' Collects the marked numbers like ObterNumerosSelecionados but runs no fixed-number checks,
    ''' resets rdAQuina and leaves btnCompara as it is.
    ''' </summary>
    Private Sub ObterNumerosSelecionados_OLD_ago2013()
        ' ***   Esta é a versão antiga desta variante que esta acima.
        '   Aqui eu COLOCO as minhas DEZENAS em UM ARRAY
        arrNum.Clear()
        arrCard.Clear()
        lstJogosCalculados.Items.Clear() 'Limpa a lista de Jogos Calculados
        chkTudo.Checked = False 'Limpa o checkbox que Marca todos os Jogos Calculados
        rdAQuina.Checked = True 'Marca como default
        arrSena.Clear()
        arrQuina.Clear()
        arrQuadra.Clear()
        Dim txtN As New TextBox
        ' Aqui eu CONFIRO que Dezena é ‘Selecionada’ na TextBox
        For Each txtN In pnlN.Controls
            If txtN.BackColor.Equals(Color.Black) Then
                arrNum.Add(txtN.Text)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Toggles a number on the grid and keeps intTN in step with the count of black boxes.
    ''' </summary>
    Private Sub txtNMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim txtN As New TextBox
        txtN = CType(sender, TextBox)
        If txtN.BackColor.Equals(Color.White) Then
            txtN.BackColor = Color.Black
            txtN.ForeColor = Color.White
            ' Incrementando contador de dezenas selecionadas
            intTN += 1
        Else
            ' Any color other than White lands here and decrements intTN, so the count holds only
            ' while every box is White or Black.
            txtN.BackColor = Color.White
            txtN.ForeColor = Color.Black
            ' Decrementando contador de dezenas selecionadas
            intTN -= 1
        End If
        ' Enviando o resultado do contador para o Label que mostra o numero de dezenas selecionadas
        lblNum.Text = Format(intTN, "0#")
        ' Aqui eu Limpo os campos do restante do Form quando DESMARCO alguma Dezena
        lblValorTotal.Text = ""
        ' Earlier tickets and hit results came from the old selection, so everything derived from
        ' it is cleared.
        lblTotal.Text = ""
        arrNum.Clear()
        arrCard.Clear()
        lstJogosCalculados.Items.Clear() 'Limpa a lista de Jogos Calculados
        chkTudo.Checked = False 'Limpa o checkbox que Marca todos os Jogos Calculados
        btnCompara.Enabled = False
        rdAQuina.Checked = True 'Marca como default
        arrSena.Clear()
        arrQuina.Clear()
        arrQuadra.Clear()
        dvwAcerto.Rows.Clear()
        txtAcerto.Visible = True

        lblTerno.Text = ""
        lblQuadra.Text = ""
        lblQuina.Text = ""

        btnCalcular.Focus()
    End Sub

    ''' <summary>
    ''' Six-number ticket with no digit filter; like the others it is built from the fields, which
    ''' loopCinco passes as the arguments.
    ''' </summary>
    Private Sub CardTestSenaTodas(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String, ByVal cinco As String)
        Dim strCard As String
        strCard = strZero & strUm & strDois & strTres & strQuatro & strCinco
        arrCard.Add(strCard)
    End Sub

    ''' <summary>
    ''' Keeps the ticket only when all five first digits differ and all five second digits differ.
    ''' Example: 03 14 25 36 47 is kept; 03 05 ... is dropped for the shared 0, and 03 13 ... for
    ''' the shared 3.
    ''' </summary>
    Private Sub CardTestQuinaUmaUma(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String)
        ' *** Aqui eu pego o primeiro digito  da dezena na COMBINAÇÃO 1 DE 1 ***
        Dim strCard As String

        ' Every number text must have at least two characters, or Substring throws
        ' ArgumentOutOfRangeException here or on the second digit.
        Dim pai As String = quatro.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim avo As String = tres.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim bisavo As String = dois.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim tataravo As String = um.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim trisavo As String = zero.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena

        ' All ten pairs of the five numbers are compared.
        If pai = avo OrElse pai = bisavo OrElse pai = tataravo OrElse pai = trisavo _
            OrElse avo = bisavo OrElse avo = tataravo OrElse avo = trisavo OrElse bisavo = tataravo _
            OrElse bisavo = trisavo OrElse tataravo = trisavo Then
            Exit Sub
        End If

        ' *** Aqui eu pego o segundo digito das dezenas ***
        Dim strParte2Quatro As String = quatro.Substring(1, 1)
        Dim strParte2Tres As String = tres.Substring(1, 1)
        Dim strParte2Dois As String = dois.Substring(1, 1)
        Dim strParte2Um As String = um.Substring(1, 1)
        Dim strParte2Zero As String = zero.Substring(1, 1)

        If strParte2Quatro = strParte2Tres OrElse strParte2Quatro = strParte2Dois OrElse strParte2Quatro = strParte2Um _
            OrElse strParte2Quatro = strParte2Zero Then
            Exit Sub
        ElseIf strParte2Tres = strParte2Dois OrElse strParte2Tres = strParte2Um OrElse strParte2Tres = strParte2Zero OrElse strParte2Dois = strParte2Um _
            OrElse strParte2Dois = strParte2Zero OrElse strParte2Um = strParte2Zero Then
            Exit Sub
        End If

        ' The ticket is built from the strZero to strQuatro fields, not from the parameters; the
        ' calls in loopQuatro pass those same fields. Numbers are joined without a separator: 03
        ' 14 25 36 47 gives "0314253647".
        strCard = strZero & strUm & strDois & strTres & strQuatro
        arrCard.Add(strCard)
    End Sub

    ''' <summary>
    ''' Six-number form of CardTestQuinaUmaUma: all 15 pairs are compared on the first digit and
    ''' again on the second.
    ''' </summary>
    Private Sub CardTestSenaUmaUma(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String, ByVal cinco As String)
        ' *** Aqui eu pego o primeiro digito  da dezena na COMBINAÇÃO 1 DE 1 ***
        Dim strCard As String

        Dim filho As String = cinco.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim pai As String = quatro.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim avo As String = tres.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim bisavo As String = dois.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim tataravo As String = um.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim trisavo As String = zero.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena

        If filho = pai OrElse filho = avo OrElse filho = bisavo OrElse filho = tataravo OrElse filho = trisavo _
            OrElse pai = avo OrElse pai = bisavo OrElse pai = tataravo OrElse pai = trisavo _
            OrElse avo = bisavo OrElse avo = tataravo OrElse avo = trisavo _
            OrElse bisavo = tataravo OrElse bisavo = trisavo OrElse tataravo = trisavo Then
            Exit Sub
        End If

        ' *** Aqui eu pego o segundo digito das dezenas ***
        Dim strParte2Quatro As String = cinco.Substring(1, 1)
        ' These names are one position off from what they read: strParte2Quatro holds the second
        ' digit of cinco, strParte2Menos2 that of zero.
        Dim strParte2Tres As String = quatro.Substring(1, 1)
        Dim strParte2Dois As String = tres.Substring(1, 1)
        Dim strParte2Um As String = dois.Substring(1, 1)
        Dim strParte2Zero As String = um.Substring(1, 1)
        Dim strParte2Menos2 As String = zero.Substring(1, 1)

        If strParte2Quatro = strParte2Tres OrElse strParte2Quatro = strParte2Dois OrElse strParte2Quatro = strParte2Um _
            OrElse strParte2Quatro = strParte2Zero OrElse strParte2Quatro = strParte2Menos2 Then
            Exit Sub
        ElseIf strParte2Tres = strParte2Dois OrElse strParte2Tres = strParte2Um OrElse strParte2Tres = strParte2Zero OrElse strParte2Tres = strParte2Menos2 _
            OrElse strParte2Dois = strParte2Um OrElse strParte2Dois = strParte2Zero OrElse strParte2Dois = strParte2Menos2 _
            OrElse strParte2Um = strParte2Zero OrElse strParte2Um = strParte2Menos2 OrElse strParte2Zero = strParte2Menos2 Then
            Exit Sub
        End If

        strCard = strZero & strUm & strDois & strTres & strQuatro & strCinco
        arrCard.Add(strCard)
    End Sub

    ''' <summary>
    ''' Drops the ticket when three or more of its numbers share a first digit; one pair, or two
    ''' separate pairs, may stay. Every second digit must still differ. Example: 01 02 13 14 25 is
    ''' kept, 01 02 05 13 24 is dropped.
    ''' </summary>
    Private Sub CardTestQuinaDuasUma(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String)
        ' *** Aqui eu pego o primeiro digito  da dezena na COMBINAÇÃO 2 DE 1 ***
        Dim strCard As String
        ' *** Inicio ***
        Dim intContador As Integer = 0 ' Defino um contador para poder desconsiderar a CARTELA 

        ' Aqui eu comparo com o QUATRO, pois ele se repete nas 4 posições
        Dim pai As String = quatro.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim avo As String = tres.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim bisavo As String = dois.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim tataravo As String = um.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim trisavo As String = zero.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena

        ' Each number is compared only with the ones after it in this order, so the first of any
        ' three numbers sharing a first digit reaches a count of 2 in this round or a later one.
        If pai = avo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If pai = bisavo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If pai = tataravo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If pai = trisavo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If

        ' A single match is allowed; a count of two or more means at least three numbers share
        ' this first digit.
        If intContador >= 2 Then
            ' *** Retorno que indica que todas estão REPETINDO DUAS outras ao mesmo tempo 
            GoTo valrinor
        End If

        intContador = 0 ' Izero o contador para iniciar o outro ciclo

        If avo = bisavo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If avo = tataravo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If avo = trisavo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If

        If intContador >= 2 Then
            ' *** Retorno que indica que todas estão REPETINDO DUAS outras ao mesmo tempo 
            GoTo valrinor
        End If

        intContador = 0 ' Izero o contador para iniciar o outro ciclo

        If bisavo = tataravo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If bisavo = trisavo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If

        If intContador >= 2 Then
            ' *** Retorno que indica que todas estão REPETINDO DUAS outras ao mesmo tempo 
            GoTo valrinor
        End If
        intContador = 0 ' Izero o contador para iniciar o outro ciclo
        ' *** Fim ***

        ' *** Aqui eu pego o segundo digito das dezenas ***
        Dim strParte2Quatro As String = quatro.Substring(1, 1)
        Dim strParte2Tres As String = tres.Substring(1, 1)
        Dim strParte2Dois As String = dois.Substring(1, 1)
        Dim strParte2Um As String = um.Substring(1, 1)
        Dim strParte2Zero As String = zero.Substring(1, 1)

        ' Any shared second digit drops the ticket, even when the first digits passed.
        If strParte2Quatro = strParte2Tres Then
            GoTo valrinor
        End If
        If strParte2Quatro = strParte2Dois Then
            GoTo valrinor
        End If
        If strParte2Quatro = strParte2Um Then
            GoTo valrinor
        End If
        If strParte2Quatro = strParte2Zero Then
            GoTo valrinor
        End If

        If strParte2Tres = strParte2Dois Then
            GoTo valrinor
        End If
        If strParte2Tres = strParte2Um Then
            GoTo valrinor
        End If
        If strParte2Tres = strParte2Zero Then
            GoTo valrinor
        End If

        If strParte2Dois = strParte2Um Then
            GoTo valrinor
        End If
        If strParte2Dois = strParte2Zero Then
            GoTo valrinor
        End If

        If strParte2Um = strParte2Zero Then
            GoTo valrinor
        End If


        strCard = strZero & strUm & strDois & strTres & strQuatro
        arrCard.Add(strCard)
' Every rejection jumps here and skips the Add.
valrinor:
    End Sub

    ''' <summary>
    ''' Six-number form of CardTestQuinaDuasUma: no first digit on three or more numbers, and no
    ''' second digit repeated.
    ''' </summary>
    Private Sub CardTestSenaDuasUma(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String, ByVal cinco As String)
        ' *** Aqui eu pego o primeiro digito  da dezena na COMBINAÇÃO 2 DE 1 ***
        Dim strCard As String
        ' *** Inicio ***
        Dim intContador As Integer = 0 ' Defino um contador para poder desconsiderar a CARTELA 

        Dim filho As String = cinco.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim pai As String = quatro.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim avo As String = tres.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim bisavo As String = dois.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim tataravo As String = um.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena
        Dim trisavo As String = zero.Substring(0, 1) ' Aqui eu pego o primeiro digito  da dezena

        If filho = pai Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If filho = avo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If filho = bisavo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If filho = tataravo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If filho = trisavo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If

        If intContador >= 2 Then
            ' *** Retorno que indica que todas estão REPETINDO DUAS outras ao mesmo tempo 
            GoTo valrinor
        End If

        intContador = 0 ' Izero o contador para iniciar o outro ciclo

        If pai = avo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If pai = bisavo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If pai = tataravo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If pai = trisavo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If

        If intContador >= 2 Then
            ' *** Retorno que indica que todas estão REPETINDO DUAS outras ao mesmo tempo 
            GoTo valrinor
        End If

        intContador = 0 ' Izero o contador para iniciar o outro ciclo

        If avo = bisavo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If avo = tataravo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If avo = trisavo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If

        If intContador >= 2 Then
            ' *** Retorno que indica que todas estão REPETINDO DUAS outras ao mesmo tempo 
            GoTo valrinor
        End If

        intContador = 0 ' Izero o contador para iniciar o outro ciclo

        If bisavo = tataravo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If
        If bisavo = trisavo Then
            intContador = intContador + 1 'CARTELA REPETIRIA DUAS VEZES
        End If

        If intContador >= 2 Then
            ' *** Retorno que indica que todas estão REPETINDO DUAS outras ao mesmo tempo 
            GoTo valrinor
        End If
        intContador = 0 ' Izero o contador para iniciar o outro ciclo
        ' *** Fim ***

        ' *** Aqui eu pego o segundo digito das dezenas ***
        Dim strParte2Quatro As String = cinco.Substring(1, 1)
        Dim strParte2Tres As String = quatro.Substring(1, 1)
        Dim strParte2Dois As String = tres.Substring(1, 1)
        Dim strParte2Um As String = dois.Substring(1, 1)
        Dim strParte2Zero As String = um.Substring(1, 1)
        Dim strParte2Menos2 As String = zero.Substring(1, 1)

        If strParte2Quatro = strParte2Tres Then
            GoTo valrinor
        End If
        If strParte2Quatro = strParte2Dois Then
            GoTo valrinor
        End If
        If strParte2Quatro = strParte2Um Then
            GoTo valrinor
        End If
        If strParte2Quatro = strParte2Zero Then
            GoTo valrinor
        End If
        If strParte2Quatro = strParte2Menos2 Then
            GoTo valrinor
        End If


        If strParte2Tres = strParte2Dois Then
            GoTo valrinor
        End If
        If strParte2Tres = strParte2Um Then
            GoTo valrinor
        End If
        If strParte2Tres = strParte2Zero Then
            GoTo valrinor
        End If
        If strParte2Tres = strParte2Menos2 Then
            GoTo valrinor
        End If

        If strParte2Dois = strParte2Um Then
            GoTo valrinor
        End If
        If strParte2Dois = strParte2Zero Then
            GoTo valrinor
        End If
        If strParte2Dois = strParte2Menos2 Then
            GoTo valrinor
        End If

        If strParte2Um = strParte2Zero Then
            GoTo valrinor
        End If
        If strParte2Um = strParte2Menos2 Then
            GoTo valrinor
        End If

        If strParte2Zero = strParte2Menos2 Then
            GoTo valrinor
        End If


        strCard = strZero & strUm & strDois & strTres & strQuatro & strCinco
        arrCard.Add(strCard)
valrinor:
    End Sub

End Class

' Holds the shared state and helper routines of a Quina lottery program, and starts it by showing
' the main MDI form modally. The results file is read into arrResultado, and OrganizarResultados
' trims and sorts it by draw number. The Match routines then compare a given set of dezenas with
' each result line, or with the cards in arrCard. They add to the shared counters intSena,
' intQuina, intQuadra and intTerno, and to the lists and per-draw arrays; callers reset and size
' these before a scan. License state lives in three files (author.dll, quthor.dll and
' ntuthor.dll), whose lines are stored as hex or arrCifra codes. VerificarQuthorDll must run
' before VerificarAuthorDll, because the latter compares its installation number with the one the
' former loads.
Imports System.IO

Module ModuleQuina
    ''' <summary>
    ''' Entry point: the program runs for as long as the modal frmMdi dialog stays open.
    ''' </summary>
    Sub main()
        Dim frmPrincipal As New frmMdi()
        frmPrincipal.ShowDialog()
    End Sub
    ''' <summary>
    ''' Card strings: CardTestQuadraDuasDuas appends to this list. The SorteioVolante routines read
    ''' each entry as two-digit numbers written back to back.
    ''' </summary>
    Public arrCard As New ArrayList()
    Public arrCardCopy As New ArrayList()
    ''' <summary>
    ''' Filled elsewhere; nothing in this module reads it.
    ''' </summary>
    Public arrJogoLido As [String]()

    ''' <summary>
    ''' One text line per draw, beginning with the draw number and a space and followed by
    ''' space-separated two-digit numbers. It is replaced wholesale by LerArquivoResultados,
    ''' NumeroSequencialUltimoSorteio and OrganizarResultados.
    ''' </summary>
    Public arrResultado As [String]()
    ''' <summary>
    ''' Per-draw hit counts, indexed by draw number minus one. The matching Str arrays keep the
    ''' first matched prognostico of that draw. They must be allocated with at least as many slots
    ''' as the highest draw number, or the Match routines skip the per-draw update silently.
    ''' </summary>
    Public arrSenaInt As Integer()
    Public arrQuinaInt As Integer()
    Public arrQuadraInt As Integer()
    Public arrTernoInt As Integer()
    Public arrSenaStr As [String]()
    Public arrQuinaStr As [String]()
    Public arrQuadraStr As [String]()
    Public arrTernoStr As [String]()
    Public arrString As [String]()
    ''' <summary>
    ''' Eleven default values, kept as text in Brazilian number format. LerValoresDasApostas copies
    ''' them into arrValores whenever valoresQuina.txt does not give exactly eleven fields.
    ''' </summary>
    Public arrValoresOriginal() As String = New String() {"1,50", "9,00", "31,50", "84,00", "189,00", "378,00", "693,00", "1.188,00", "1.930,50", "3.003,00", "4.504,50"}
    Public arrValores() As String
    Public arrDezFixas As String()
    Public numDezFixas As Integer

    'Resultados de ordenação de dezenas
    Public indexZero As Integer
    Public indexUm As Integer
    Public indexDois As Integer
    Public indexTres As Integer
    Public indexQuatro As Integer
    Public indexCinco As Integer
    Public lenghtN As Integer
    ''' <summary>
    ''' CardTestQuadraDuasDuas builds its card from these four module-level strings, not from its
    ''' parameters, so the caller sets them before each call.
    ''' </summary>
    Public strZero As String
    Public strUm As String
    Public strDois As String
    Public strTres As String
    Public strQuatro As String
    Public strCinco As String


    'Utilitárias Impressão
    Public fArial5 As New Font("Arial", 5)
    Public fArial7 As New Font("Arial", 7)
    Public fArial10 As New Font("Arial", 10)
    Public tableFont As New Font("Arial", 10)
    Public titleFont As New Font("Arial", 12, FontStyle.Bold)


    'Utilitárias
    Public strPathApp As String
    Public intTN As Integer
    Public intFechada As Integer
    Public intCountCard As Integer
    Public intCountCardInicial As Integer
    Public intCountCardTemp As Integer
    Public intPosicaoX As Integer
    Public intPosicaoY As Integer
    Public intPosicaoXF As Single
    Public intPosicaoYF As Single
    Public intMatch As Integer
    Public intTerno As Integer
    Public intQuadra As Integer
    Public intQuina As Integer
    Public intSena As Integer
    Public pageWidth As Integer
    Public pageHeight As Integer
    Public pageTop As Integer
    Public pageNumber As Integer
    Public pageNumberInicial As Integer
    Public xColUm As Integer
    Public xColDois As Integer
    Public xColTres As Integer
    Public xColQuatro As Integer
    Public wCol As Integer

    Public strCriterio As String
    '------------------------------------------------------------------
    'modelo de abrangencia usando critério do resultado da Quina
    '------------------------------------------------------------------
    'Se as 5 dezenas= zero--->todas as combinaçoes
    '------------------------------------------------------------------
    Public arrCriterio(4, 4) As Integer
    Public strTituloJogo As String
    Public arrParImpar(5, 5) As Integer
    ''' <summary>
    ''' NumVezesDezenaMaisSaiu fills only slots 0 to 59, holding the count for number n at index n-1
    ''' as text. The remaining slots keep their previous contents.
    ''' </summary>
    Public arrNumVezesDezSaiu(79) As String
    Public arrDistanciaPontoReta(79) As Single
    Public arrNumModelo(79) As Integer
    Public arrNumClones(79) As Integer
    Public arrTotalPontosMaisClones456(79) As Integer
    'Seriais para bloqueio de uso
    Public strSerialSoftware As String
    Public strSerialLicenca As String
    Public intCliquesPermitidos As Integer = 60
    ''' <summary>
    ''' VerificarAuthorDll writes this default serial to author.dll whenever that file is missing or
    ''' fails validation. It carries the "QM" prefix that the Like test checks.
    ''' </summary>
    Public strSerialStandard As String = "QM12345678"
    ''' <summary>
    ''' VerificarQuthorDll adopts this installation number when it cannot write quthor.dll.
    ''' </summary>
    Public strNumInstalacaoStandard As String = "123456"
    Public fimBar As Boolean
    ''' <summary>
    ''' Set by FecharBar while it waits: the progress form's timer then closes the form.
    ''' </summary>
    Public fimTrabalho As Boolean
    ''' <summary>
    ''' Progress threads passed to FecharBar, which joins them.
    ''' </summary>
    Public barThread As System.Threading.Thread
    Public barThreadR As System.Threading.Thread
    Public barThreadJoin As System.Threading.Thread
    Public totalJogos As Integer
    Public intUserSeqInicial As Integer
    Public intUserSeqFinal As Integer
    Public strNumVezesDezMaisSaiu As String
    Public quantasDezenas As Integer
    Public dezenaSelecionada As String
    Public nonNumberEntered As Boolean
    Public dezenasPermitidas As Integer = 8
    Public strNumeroSerial As String
    Public serialValido As Boolean
    Public frmlicenca2 As New frmLicenca
    Public strNumeroInstalacaoAuthor As String
    Public strNumeroInstalacaoQuthor As String
    ''' <summary>
    ''' A decimal click count held as text. It is stored hex-encoded in quthor.dll or
    ''' arrCifra-encoded in ntuthor.dll, and reset to "0" whenever quthor.dll is rebuilt.
    ''' </summary>
    Public strCliqueCalcularJogos As String = "0"
    ''' <summary>
    ''' Msgquthor and MsgAuthor are shown, followed by the exception text, when writing quthor.dll
    ''' or author.dll fails.
    ''' </summary>
    Public Msgquthor As String = "Erro ao configurar o programa (access denied-frmLoad-MU)."
    Public MsgAuthor As String = "Erro ao configurar o programa (access denied-frmLoad-AU)."
    Public MsgSerial As String = "Erro ao configurar o programa (access denied-Serial Input)."
    Public MsgSerialInvalido As String = "Serial de ativação parece corrompido ou inválido" & vbCrLf _
                                   & "Algumas funções ficam inativas." & vbCrLf _
                                   & "A entrada de um Serial válido restaura o uso completo do programa." & vbCrLf _
                                   & "Por favor, veja no menu Serial/Obter Serial como proceder."
    Public MsgSerialInvalidoTitulo As String = "Serial de ativação..."
    ''' <summary>
    ''' These are defaults only; ObterSeqInicialFinalNew overwrites them with the first and last
    ''' draw numbers of the sorted results.
    ''' </summary>
    Public intSeqInicial As Integer = 1
    Public intSeqFinal As Integer = 989

    Public arrNum As New ArrayList()
    Public arrNumFromPrognostico As New ArrayList()
    Public arrCardFromSalvos As New ArrayList()
    Public arrSena As New ArrayList()
    Public arrQuina As New ArrayList()
    Public arrQuadra As New ArrayList()
    Public arrTerno As New ArrayList()
    Public arrJoinSena As New ArrayList()
    Public arrQuinaFechada As New ArrayList()
    ''' <summary>
    ''' Ten two-character codes, where the code at index i stands for decimal digit i.
    ''' CriptografarNumero uses it to write and DescriptografarNumero to read.
    ''' </summary>
    Public arrCifra() As String = New String() {"3h", "f0", "E3", "f1", "fA", "EA", "3E", "0A", "1E", "E1"}

    ''' <summary>
    ''' Strips every non-digit character from strValor and appends Digito exactly once. For example,
    ''' "1.2" with '3' gives "12" and then "123". PadRight to the length plus one always adds a
    ''' single character.
    ''' </summary>
    Function InsereDigito(Digito As [Char], strValor As String) As String
        Dim strResto As [String] = strValor
        Dim strNumero As [String] = RetiraFormatacao(strResto)
        Dim intTamanho As Integer = strNumero.Length
        strNumero = strNumero.PadRight(intTamanho + 1, Digito)
        Return strNumero
    End Function
    ''' <summary>
    ''' Builds a new string from the characters that Integer.Parse accepts as a digit; any other
    ''' character makes the parse throw and is dropped. For example, "1.188,00" gives "118800", and
    ''' an empty input gives an empty result.
    ''' </summary>
    Function RetiraFormatacao(Valor As String) As String

        Dim strValorDigitado As [String] = ""
        Dim Valor1 As String = Valor
        For intCount As Integer = 0 To Valor1.Length - 1
            Dim digito As [Char] = Convert.ToChar(Valor1.Substring(intCount, 1))
            Try
                ' The parse works only as a digit test; the parsed value itself is discarded.
                Dim intNumerico As Integer = Integer.Parse(digito)
                strValorDigitado = strValorDigitado & digito
            Catch ex As Exception
            End Try

        Next
        Return strValorDigitado
    End Function

    ''' <summary>
    ''' Counts how many of the six dezenas occur in each draw's number block and records six, five
    ''' or four hits. InStr is used for the test, and because the numbers are separated by spaces, a
    ''' two-character dezena can only match a whole number. Fewer than four hits are ignored.
    ''' </summary>
    Sub MatchSena(dezZero As String, dezUm As String, dezDois As String, dezTres As String, dezQuatro As String, dezCinco As String)
        Dim strResultadoSorteado, strPrognostico, strNum, strSeqDraw As String
        Dim intPosicaoX2 As Integer
        Dim strIntSeq As Integer
        For strindex As Integer = 0 To arrResultado.Length - 1
            strResultadoSorteado = arrResultado.GetValue(strindex)
            ' Exit Sub rather than moving to the next line: the first blank or short line ends the
            ' whole scan, so results after it are never checked.
            If strResultadoSorteado = "" Then Exit Sub ' total de 27 caraceteres
            If strResultadoSorteado.Length < 27 Then Exit Sub
            intMatch = 0
            strSeqDraw = ""
            ' Collects up to five leading characters, stopping at the first space, as the draw
            ' number. If no space appears, strIntSeq ends at 5.
            For strIntSeq = 0 To 4
                strNum = strResultadoSorteado.Substring(strIntSeq, 1)
                If strNum = " " Then
                    Exit For
                Else
                    strSeqDraw = strSeqDraw & strNum
                End If
            Next

            ' The block starts at the space itself. For "1234 05 12 ..." strIntSeq is 4, so the 18
            ' characters are six " dd" groups.
            strPrognostico = strResultadoSorteado.Substring(strIntSeq, 18) 'Prognostico sorteado (número com 18 caracteres)
            'Analisar a coincidência nas 6 dezenas do sorteio
            intPosicaoX2 = InStr(strPrognostico, dezZero)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1
            intPosicaoX2 = InStr(strPrognostico, dezUm)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1
            intPosicaoX2 = InStr(strPrognostico, dezDois)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1
            intPosicaoX2 = InStr(strPrognostico, dezTres)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1
            intPosicaoX2 = InStr(strPrognostico, dezQuatro)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1
            intPosicaoX2 = InStr(strPrognostico, dezCinco)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1

            Select Case intMatch
                Case 6 'Sena
                    intSena = intSena + 1
                    arrSena.Add(strSeqDraw & " * " & strPrognostico)
                    Try
                        ' A draw number that does not parse, an index outside the array, or an
                        ' unallocated array all throw and are swallowed. intSena and arrSena have
                        ' already been updated by then.
                        Dim idx As Integer = Integer.Parse(strSeqDraw)
                        Dim intTotal As Integer = arrSenaInt.GetValue(idx - 1)
                        ' Only the first matching prognostico of a draw is stored; later matches
                        ' for the same draw only raise the count.
                        If intTotal = 0 Then
                            arrSenaStr.SetValue("", idx - 1)
                            arrSenaStr.SetValue(strPrognostico, idx - 1)
                        End If
                        intTotal += 1
                        arrSenaInt.SetValue(intTotal, idx - 1)
                    Catch ex As Exception
                    End Try

                Case 5 'Quina
                    intQuina = intQuina + 1
                    arrQuina.Add(strSeqDraw & " * " & strPrognostico)
                    Try
                        Dim idx As Integer = Integer.Parse(strSeqDraw)
                        Dim intTotal As Integer = arrQuinaInt.GetValue(idx - 1)
                        If intTotal = 0 Then
                            arrQuinaStr.SetValue("", idx - 1)
                            arrQuinaStr.SetValue(strPrognostico, idx - 1)
                        End If
                        intTotal += 1
                        arrQuinaInt.SetValue(intTotal, idx - 1)
                    Catch ex As Exception
                    End Try

                Case 4 'Quadra
                    intQuadra = intQuadra + 1
                    arrQuadra.Add(strSeqDraw & " * " & strPrognostico)
                    Try
                        Dim idx As Integer = Integer.Parse(strSeqDraw)
                        Dim intTotal As Integer = arrQuadraInt.GetValue(idx - 1)
                        If intTotal = 0 Then
                            arrQuadraStr.SetValue("", idx - 1)
                            arrQuadraStr.SetValue(strPrognostico, idx - 1)
                        End If
                        intTotal += 1
                        arrQuadraInt.SetValue(intTotal, idx - 1)
                    Catch ex As Exception
                    End Try
            End Select

            intMatch = 0
        Next
    End Sub
    ''' <summary>
    ''' Works like MatchSena but for five dezenas, and also records three hits (terno). Lines
    ''' shorter than 15 characters are skipped rather than ending the scan. The list entries begin
    ''' with the 1-based line position, while the per-draw arrays are still indexed by the parsed
    ''' draw number.
    ''' </summary>
    Sub MatchQuinaQuina(dezZero As String, dezUm As String, dezDois As String, dezTres As String, dezQuatro As String)
        Dim strResultadoSorteado, strPrognostico, strNum, strSeqDraw As String
        Dim intPosicaoX2 As Integer
        Dim strIntSeq As Integer
        For strindex As Integer = 0 To arrResultado.Length - 1
            strResultadoSorteado = arrResultado.GetValue(strindex)

            intMatch = 0

            If strResultadoSorteado.Length < 15 Then 'Deve ter no mínimo 15 digitos
            Else
                'Localização das dezenas do prognóstico(2 errados,3 errados, etc)
                strPrognostico = strResultadoSorteado.Substring(0, 15) 'Prognostico Original
                strSeqDraw = String.Empty
                ' Reads up to four leading characters as the draw number, stopping at the first
                ' blank. With no blank, strIntSeq is 4 and the block starts at index 5.
                For strIntSeq = 0 To 3
                    strNum = Trim(strResultadoSorteado.Substring(strIntSeq, 1)) 'sequencia das dezenas sorteadas(aí).
                    If strNum = "" Then
                        Exit For
                    Else
                        strSeqDraw = strSeqDraw & strNum
                    End If
                Next
                ' A line that starts with a blank ends the whole scan, not just that line.
                If strSeqDraw = "" Then Exit Sub
                ' The block starts one past the separator. "123 05 11 22 33 44" gives strIntSeq 3
                ' and the 14 characters "05 11 22 33 44".
                strPrognostico = strResultadoSorteado.Substring(strIntSeq + 1, 14) 'Prognostico sorteado (número com 14 caracteres)
                'Analisar a coincidência nas 5 dezenas do último sorteio
                intPosicaoX2 = InStr(strPrognostico, dezZero)
                If intPosicaoX2 > 0 Then intMatch = intMatch + 1

                intPosicaoX2 = InStr(strPrognostico, dezUm)
                If intPosicaoX2 > 0 Then intMatch = intMatch + 1

                intPosicaoX2 = InStr(strPrognostico, dezDois)
                If intPosicaoX2 > 0 Then intMatch = intMatch + 1

                intPosicaoX2 = InStr(strPrognostico, dezTres)
                If intPosicaoX2 > 0 Then intMatch = intMatch + 1

                intPosicaoX2 = InStr(strPrognostico, dezQuatro)
                If intPosicaoX2 > 0 Then intMatch = intMatch + 1

                Select Case intMatch
                    Case 5  'Quina
                        intQuina = intQuina + 1
                        ' After OrganizarResultados, strindex+1 is the line's rank in sorted
                        ' order, which is not necessarily the draw number.
                        arrQuina.Add(strindex + 1 & " * " & strPrognostico)
                        Try
                            Dim idx As Integer = Integer.Parse(strSeqDraw)
                            Dim intTotal As Integer = arrQuinaInt.GetValue(idx - 1)
                            If intTotal = 0 Then
                                arrQuinaStr.SetValue("", idx - 1)
                                arrQuinaStr.SetValue(strPrognostico, idx - 1)
                            End If
                            intTotal += 1
                            arrQuinaInt.SetValue(intTotal, idx - 1)
                        Catch ex As Exception
                        End Try

                    Case 4 'Quadra
                        intQuadra = intQuadra + 1
                        arrQuadra.Add(strindex + 1 & " * " & strPrognostico)
                        Try
                            Dim idx As Integer = Integer.Parse(strSeqDraw)
                            Dim intTotal As Integer = arrQuadraInt.GetValue(idx - 1)
                            If intTotal = 0 Then
                                arrQuadraStr.SetValue("", idx - 1)
                                arrQuadraStr.SetValue(strPrognostico, idx - 1)
                            End If
                            intTotal += 1
                            arrQuadraInt.SetValue(intTotal, idx - 1)
                        Catch ex As Exception
                        End Try

                    Case 3
                        intTerno = intTerno + 1
                        arrTerno.Add(strindex + 1 & " * " & strPrognostico)
                        Try
                            Dim idx As Integer = Integer.Parse(strSeqDraw)
                            Dim intTotal As Integer = arrTernoInt.GetValue(idx - 1)
                            If intTotal = 0 Then
                                arrTernoStr.SetValue("", idx - 1)
                                arrTernoStr.SetValue(strPrognostico, idx - 1)
                            End If
                            intTotal += 1
                            arrTernoInt.SetValue(intTotal, idx - 1)
                        Catch ex As Exception
                        End Try
                End Select
            End If
        Next
    End Sub
    ''' <summary>
    ''' Does not parse a draw number. It treats the first 18 characters, and then characters 18 to
    ''' 35, as two separate blocks of numbers, and scores each against the five dezenas on its own.
    ''' Only five and four hits are recorded, and the per-draw arrays are not touched.
    ''' </summary>
    Sub MatchQuina(dezZero As String, dezUm As String, dezDois As String, dezTres As String, dezQuatro As String)
        'Trata de identificar os resultados de matching da Quina
        Dim strResultadoSorteado, strNum1, strNum2 As String
        Dim intPosicaoX2 As Integer
        For strindex As Integer = 0 To arrResultado.Length - 1
            strResultadoSorteado = arrResultado.GetValue(strindex)
            intMatch = 0
            'Trata do volante gerado fechado com 18 digitos
            If strResultadoSorteado.Length < 18 Then 'Deve conter no mínimo 18 digitos para testar.
            Else
                strNum1 = strResultadoSorteado.Substring(0, 18) 'Prognostico sorteado (número com 18 caracteres)
                'Analisar a coincidência nas 5 dezenas do último sorteio
                intPosicaoX2 = InStr(strNum1, dezZero)
                If intPosicaoX2 > 0 Then intMatch = intMatch + 1
                intPosicaoX2 = InStr(strNum1, dezUm)
                If intPosicaoX2 > 0 Then intMatch = intMatch + 1
                intPosicaoX2 = InStr(strNum1, dezDois)
                If intPosicaoX2 > 0 Then intMatch = intMatch + 1
                intPosicaoX2 = InStr(strNum1, dezTres)
                If intPosicaoX2 > 0 Then intMatch = intMatch + 1
                intPosicaoX2 = InStr(strNum1, dezQuatro)
                If intPosicaoX2 > 0 Then intMatch = intMatch + 1
                Select Case intMatch   'Quantos pontos fizemos se o último sorteio fosse o cartão que testamos?
                    Case 5 'Quina
                        intQuina = intQuina + 1
                        arrQuina.Add(strindex + 1 & " * " & strNum1)
                    Case 4 'Quadra
                        intQuadra = intQuadra + 1
                        arrQuadra.Add(strindex + 1 & " * " & strNum1)
                End Select
            End If

            'Trata do volante gerado fechado com 36 digitos
            intMatch = 0
            ' A line shorter than 36 characters is tested only on its first block.
            If strResultadoSorteado.Length < 36 Then ' Deve conter no mínimo 36 digitos para testar
            Else
                strNum2 = strResultadoSorteado.Substring(18, 18)
                'Analisar a coincidência nas 5 dezenas do último sorteio
                intPosicaoX2 = InStr(strNum2, dezZero)
                If intPosicaoX2 > 0 Then intMatch = intMatch + 1
                intPosicaoX2 = InStr(strNum2, dezUm)
                If intPosicaoX2 > 0 Then intMatch = intMatch + 1
                intPosicaoX2 = InStr(strNum2, dezDois)
                If intPosicaoX2 > 0 Then intMatch = intMatch + 1
                intPosicaoX2 = InStr(strNum2, dezTres)
                If intPosicaoX2 > 0 Then intMatch = intMatch + 1
                intPosicaoX2 = InStr(strNum2, dezQuatro)
                If intPosicaoX2 > 0 Then intMatch = intMatch + 1
                Select Case intMatch
                    Case 5 'Quina
                        intQuina = intQuina + 1
                        arrQuina.Add(strindex + 1 & " * " & strNum2)

                    Case 4 'Quadra
                        intQuadra = intQuadra + 1
                        arrQuadra.Add(strindex + 1 & " * " & strNum2)
                End Select
            End If
        Next
    End Sub
    ''' <summary>
    ''' Scores the first 15 characters of each line against four dezenas. Only four hits change any
    ''' state; the terno case does nothing.
    ''' </summary>
    Sub MatchQuadra(dezZero As String, dezUm As String, dezDois As String, dezTres As String)
        Dim strResultadoSorteado, strPrognostico As String
        Dim intPosicaox2 As Integer
        For strindex As Integer = 0 To arrResultado.Length - 1
            strResultadoSorteado = arrResultado.GetValue(strindex)
            intMatch = 0
            If strResultadoSorteado.Length < 15 Then 'Deve conter no mínimo 15 digitos.
            Else
                strPrognostico = strResultadoSorteado.Substring(0, 15) 'Prognostico sorteado (número com 15 caracteres)
                'Analisar a coincidência nas 4 dezenas do último sorteio
                intPosicaox2 = InStr(strPrognostico, dezZero)
                If intPosicaox2 > 0 Then intMatch = intMatch + 1
                intPosicaox2 = InStr(strPrognostico, dezUm)
                If intPosicaox2 > 0 Then intMatch = intMatch + 1
                intPosicaox2 = InStr(strPrognostico, dezDois)
                If intPosicaox2 > 0 Then intMatch = intMatch + 1
                intPosicaox2 = InStr(strPrognostico, dezTres)
                If intPosicaox2 > 0 Then intMatch = intMatch + 1
                Select Case intMatch
                    Case 4 'Quadra
                        intQuadra = intQuadra + 1
                        arrQuadra.Add(strindex + 1 & " * " & strPrognostico)
                    Case 3 'Terno
                End Select
            End If
        Next
    End Sub
    ''' <summary>
    ''' Filters a candidate card by its digits. The units digits (second characters) of the four
    ''' dezenas are compared, and then the tens digits (first characters). Each Select Case whose
    ''' value equals a later dezena adds 2, and a second hit at the same digit position exceeds 2
    ''' and rejects the card. So at most one repeated pair per position is allowed, and a triple or
    ''' two pairs are rejected.
    ''' </summary>
    Sub CardTestQuadraDuasDuas(zero As String, um As String, dois As String, tres As String)
        Dim intCount1 As Integer = 0
        Dim strTerno1, strTerno2, strTerno3, strTerno4 As String
        Dim strTernoA, strTernoB, strTernoC, strTernoD As String
        Dim intCount2 As Integer = 0
        Dim strCard As String
        strTerno2 = tres.Substring(1, 1)
        strTerno1 = dois.Substring(1, 1)
        strTerno3 = um.Substring(1, 1)
        strTerno4 = zero.Substring(1, 1)

        'controle de sequências repetidas
        Select Case strTerno2
            ' Select Case takes only the first matching Case, so one Select adds at most 2 even
            ' when several values are equal.
            Case strTerno1, strTerno3, strTerno4
                intCount1 += 2
                If intCount1 > 2 Then Exit Sub
        End Select
        Select Case strTerno1
            Case strTerno3, strTerno4
                intCount1 += 2
                If intCount1 > 2 Then Exit Sub
        End Select
        Select Case strTerno3
            Case strTerno4
                intCount1 += 2
                If intCount1 > 2 Then Exit Sub
        End Select


        strTernoA = tres.Substring(0, 1)
        strTernoB = dois.Substring(0, 1)
        strTernoC = um.Substring(0, 1)
        strTernoD = zero.Substring(0, 1)
        'controle de sequências repetidas
        Select Case strTernoA
            Case strTernoB, strTernoC, strTernoD
                intCount2 += 2
                If intCount2 > 2 Then Exit Sub
        End Select
        Select Case strTernoB
            Case strTernoC, strTernoD
                intCount2 += 2
                If intCount2 > 2 Then Exit Sub
        End Select
        Select Case strTernoC
            Case strTernoD
                intCount2 += 2
                If intCount2 > 2 Then Exit Sub
        End Select

        ' The card is the concatenation of the module fields strZero to strTres, and it is
        ' appended only when both digit checks pass.
        strCard = strZero & strUm & strDois & strTres
        arrCard.Add(strCard)

    End Sub
    ''' <summary>
    ''' Scores each card in arrCard, instead of the results file, against six dezenas. The first 12
    ''' characters are read as six two-digit numbers and rebuilt as "dd-dd-dd-dd-dd-dd-", so each
    ''' match is a whole number between dashes. The lists receive the dashed string with no index.
    ''' </summary>
    Sub MatchSenaSorteioVolante(dezZero As String, dezUm As String, dezDois As String, dezTres As String, dezQuatro As String, dezCinco As String)
        Dim strResultadoSorteado, strPrognostico As String
        Dim intPosicaoX2 As Integer
        Dim strNum1 As String
        For strindex As Integer = 0 To arrCard.Count - 1
            strResultadoSorteado = arrCard(strindex)
            intMatch = 0
            ' The first card shorter than 12 characters shows a message and stops the scan; cards
            ' after it are not checked.
            If strResultadoSorteado.Length < 12 Then
                MsgBox("Use volantes preenchidos com Sena(6 dezenas) para pesquisar.", MsgBoxStyle.Information, "Comparar com volantes da SENA...")
                Exit Sub
            End If
            strPrognostico = String.Empty
            For intContador As Integer = 0 To 10 Step 2
                strNum1 = strResultadoSorteado.Substring(intContador, 2)
                strPrognostico = strPrognostico & strNum1 & "-"
            Next

            'Analisar a coincidência nas 6 dezenas
            intPosicaoX2 = InStr(strPrognostico, dezZero)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1
            intPosicaoX2 = InStr(strPrognostico, dezUm)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1
            intPosicaoX2 = InStr(strPrognostico, dezDois)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1
            intPosicaoX2 = InStr(strPrognostico, dezTres)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1
            intPosicaoX2 = InStr(strPrognostico, dezQuatro)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1
            intPosicaoX2 = InStr(strPrognostico, dezCinco)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1

            Select Case intMatch
                Case 6 'Sena
                    intSena = intSena + 1
                    arrSena.Add(strPrognostico)
                Case 5 'Quina
                    intQuina = intQuina + 1
                    arrQuina.Add(strPrognostico)
                Case 4 'Quadra
                    intQuadra = intQuadra + 1
                    arrQuadra.Add(strPrognostico)
            End Select
        Next

    End Sub
    ''' <summary>
    ''' Works like MatchSenaSorteioVolante for five dezenas: it reads the first 10 characters of
    ''' each card and records only five and four hits.
    ''' </summary>
    Sub MatchQuinaSorteioVolante(dezZero As String, dezUm As String, dezDois As String, dezTres As String, dezQuatro As String)
        Dim strResultadoSorteado, strPrognostico As String
        Dim intPosicaoX2 As Integer
        Dim strNum1 As String
        For strindex As Integer = 0 To arrCard.Count - 1
            strResultadoSorteado = arrCard(strindex)
            intMatch = 0
            ' A short card stops the whole scan after the message.
            If strResultadoSorteado.Length < 10 Then
                MsgBox("Use volantes preenchidos com Quina(5 dezenas) para pesquisar.", MsgBoxStyle.Information, "Comparar com volantes da QUINA...")
                Exit Sub
            End If
            strPrognostico = String.Empty
            For intContador As Integer = 0 To 8 Step 2
                strNum1 = strResultadoSorteado.Substring(intContador, 2)
                strPrognostico = strPrognostico & strNum1 & "-"
            Next

            'Analisar a coincidência nas 5 dezenas do último sorteio
            intPosicaoX2 = InStr(strPrognostico, dezZero)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1
            intPosicaoX2 = InStr(strPrognostico, dezUm)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1
            intPosicaoX2 = InStr(strPrognostico, dezDois)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1
            intPosicaoX2 = InStr(strPrognostico, dezTres)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1
            intPosicaoX2 = InStr(strPrognostico, dezQuatro)
            If intPosicaoX2 > 0 Then intMatch = intMatch + 1

            Select Case intMatch
                Case 5 'Quina
                    intQuina = intQuina + 1
                    arrQuina.Add(strPrognostico)
                Case 4 'Quadra
                    intQuadra = intQuadra + 1
                    arrQuadra.Add(strPrognostico)

            End Select
        Next
    End Sub

    ''' <summary>
    ''' Reads the VolumeSerialNumber of drive C: through WMI (System.Management) and keeps at most
    ''' its first eight characters. If the value is empty it uses a fixed fallback, and the result
    ''' goes to strSerialSoftware.
    ''' </summary>
    Public Sub CriaSerialSoftwareOLD()
        Dim moMonitor As Management.ManagementObject
        Dim miPropiedad As Management.PropertyData
        Dim myStr As String
        Dim serialNumber As String = String.Empty
        moMonitor = New Management.ManagementObject("Win32_LogicalDisk.DeviceID=""C:""")
        miPropiedad = moMonitor.Properties("VolumeSerialNumber")
        myStr = miPropiedad.Value.ToString
        If myStr.Length > 0 Then
            If myStr.Length > 8 Then myStr = myStr.Substring(0, 8)
        Else
            myStr = "73726D6E"
        End If
        strSerialSoftware = Trim(myStr)
    End Sub
    ''' <summary>
    ''' Returns the trimmed first line of author.dll in strPathApp when it equals strSerialLicenca.
    ''' A missing file, an empty line, a mismatch or any read error gives "srmn" instead, and errors
    ''' are also shown in a message box.
    ''' </summary>
    Public Function ExisteLU() As String
        Dim varPath As String = strPathApp & "\author.dll"
        Dim myFile As New System.IO.FileInfo(varPath)
        If Not myFile.Exists Then
            Return "srmn"
        Else
            Dim serialNumber As String = String.Empty
            Try
                Dim sr As System.IO.StreamReader = New System.IO.StreamReader(varPath, System.Text.Encoding.Default, False)
                Try
                    serialNumber = sr.ReadLine
                    serialNumber = Trim(serialNumber)
                    If Len(serialNumber) <= 0 Then
                        Return "srmn"
                    End If
                    Dim strSerial As String = Trim(serialNumber)
                    Dim blnIsSerialValid As Boolean = ValidaLU(strSerial)
                    If blnIsSerialValid = True Then
                        Return strSerial
                    End If
                    Return "srmn"
                Catch ex As Exception
                    MsgBox("Ocorreu um problema inesperado ao tentar ler sua Licença de Uso" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Erro...")
                    Return "srmn"
                Finally
                    ' The Finally closes the reader on every path, including the early Return
                    ' statements inside the Try.
                    sr.Close()
                End Try
            Catch ex As Exception
                MsgBox("Ocorreu um problema inesperado ao tentar ler sua Licença de Uso" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Erro...")
                Return "srmn"
            End Try
        End If
    End Function
    ''' <summary>
    ''' Validation is plain string equality with strSerialLicenca; there is no other check.
    ''' </summary>
    Public Function ValidaLU(serialLU As String) As Boolean
        If serialLU = strSerialLicenca Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' FileMode.Create truncates or creates author.dll, which then holds strSerialLicenca as a
    ''' single plain line. An exception while opening the stream is raised before the Try, so it
    ''' reaches the caller.
    ''' </summary>
    Public Function CriarAuthor() As Boolean
        Dim varPath As String = strPathApp & "\author.dll"
        Dim aFileStream As New System.IO.FileStream(varPath, System.IO.FileMode.Create, System.IO.FileAccess.Write)
        Dim sWriter As New System.IO.StreamWriter(aFileStream)
        Try
            sWriter.WriteLine(strSerialLicenca)
            sWriter.Close()
            Return True
        Catch ex As Exception
            Return False
        Finally
            sWriter.Close()
        End Try
    End Function
    ''' <summary>
    ''' Loads and sorts the results file, then returns the draw number of its last non-blank line as
    ''' text. Every failure (missing file, 3000 or fewer lines, a short record, a number that does
    ''' not parse) returns "0", and most of them show a message first.
    ''' </summary>
    Public Function NumeroSequencialUltimoSorteio() As String
        Dim strPath As String = Application.StartupPath
        strPath &= "\QuinaResultado.txt"
        Dim strFilePath As String = strPath
        Dim myFile As New System.IO.FileInfo(strFilePath)
        If myFile.Exists Then
        Else
            MsgBox("Arquivo de resultados da Quina -QuinaResultado.txt- danificado ou inexistente na pasta de instalação do programa. Obtenha outro atualizado e copie para a pasta. ", MsgBoxStyle.Critical, "Problemas no arquivo de resultados...")
            Return "0"
        End If
        Dim rtb As New System.Windows.Forms.RichTextBox()
        ' RichTextBox is used only to split the plain-text file into lines.
        rtb.LoadFile(strFilePath, System.Windows.Forms.RichTextBoxStreamType.PlainText)
        arrResultado = rtb.Lines

        ' The Boolean result is ignored. When sorting fails, arrResultado keeps the unsorted lines
        ' just loaded, so the last line may not be the highest draw.
        OrganizarResultados()

        ' count is the last index, so the file needs at least 3001 lines to pass.
        Dim count As Integer = arrResultado.Length - 1
        If count < 3000 Then
            MsgBox("Arquivo de resultados da Quina -QuinaResultado.txt- parece danificado ou inexistente na pasta de instalação do programa. Obtenha outro atualizado e copie para a pasta. ", MsgBoxStyle.Critical, "Problemas no arquivo de resultados...")
            Return "0"
        End If
        ' The scan runs backwards, so after a successful sort the first non-blank line reached is
        ' the highest draw.
        For intIndexE As Integer = count To 0 Step -1
            Dim strPrognostico As String = arrResultado.GetValue(intIndexE)
            If strPrognostico = "" Then
            Else
                If strPrognostico.Length < 24 Then
                    MsgBox("Arquivo de resultados da Quina -QuinaResultado.txt- danificado ou inexistente na pasta de instalação do programa. Obtenha um outro atualizado e copie para a pasta. ", MsgBoxStyle.Critical, "Problemas no arquivo de resultados...")
                    Return "0"
                End If
                Dim intSeqDraw As Integer
                Dim strSeqDraw As String = ""
                Dim strNum As String
                ' Substring of length one never returns an empty string, so this always collects
                ' four characters. For "123 05 ..." it gives "123 ", which Integer.Parse accepts,
                ' and the returned text keeps the trailing space.
                For intIndex As Integer = 0 To 3
                    strNum = strPrognostico.Substring(intIndex, 1) 'Sequência do sorteio.
                    If strNum = "" Then
                        Exit For
                    Else
                        strSeqDraw &= strNum
                    End If
                Next
                If strSeqDraw = "" Then
                    Return "0"
                Else
                    Try
                        intSeqDraw = Integer.Parse(strSeqDraw)
                    Catch ex As Exception
                        MsgBox("Arquivo de resultados da Quina -QuinaResultado.txt- danificado ou inexistente na pasta de instalação do programa. Obtenha um outro atualizado e copie para a pasta. ", MsgBoxStyle.Critical, "Problemas no arquivo de resultados...")
                        Return "0"
                    End Try
                    Return strSeqDraw
                End If
            End If
        Next
        Return "0"
    End Function
    ''' <summary>
    ''' Always returns "0"; no file is read.
    ''' </summary>
    Public Function SorteioDataDezenas() As String
        Return "0"
    End Function
    ''' <summary>
    ''' Trims each line (spaces, and the CR Mono's RichTextBox leaves on a last line ended by
    ''' CRLF), drops blank ones and sorts the rest by the numeric draw number at the start
    ''' of the line, so draw 10 follows draw 9 rather than draw 1. Each record must be 27 to 30
    ''' characters after trimming. arrResultado is replaced only at the end, so on any False return
    ''' it keeps its previous contents.
    ''' </summary>
    Public Function OrganizarResultados() As Boolean
        Dim arrTemp As New ArrayList
        Dim arrTemp2 As New ArrayList
        Dim arrSeqDraw As Integer()
        Dim arrResultadoTemp As String()
        ' Each line is trimmed before its length is checked, so surrounding spaces do not count
        ' toward the 27-to-30 limit.
        For strindex As Integer = 0 To arrResultado.Length - 1
            Dim strPrognostico As String = arrResultado.GetValue(strindex)
            strPrognostico = Trim(strPrognostico).TrimEnd(ControlChars.Cr)
            If strPrognostico = "" Then
            Else
                If strPrognostico.Length < 27 Or strPrognostico.Length > 30 Then
                    MsgBox("Arquivo de resultados da Quina -QuinaResultado.txt- danificado (registros corrompidos). Obtenha um outro atualizado e copie para a pasta de instalação do programa. ", MsgBoxStyle.Critical, "Problemas no arquivo de resultados...")
                    Return False
                End If

                Dim strSeqDraw As String = ""
                Dim strNum As String
                ' The draw number is the run of up to four leading characters before the first
                ' blank. After trimming, the first character cannot be blank, so strSeqDraw is
                ' empty only in unexpected cases.
                For intIndex As Integer = 0 To 3
                    strNum = Trim(strPrognostico.Substring(intIndex, 1)) 'sequencia das dezenas sorteadas(aí).
                    If strNum = "" Then
                        Exit For
                    Else
                        strSeqDraw &= strNum
                    End If
                Next
                If strSeqDraw = "" Then
                    Return False
                Else
                    Dim intNumeroSeq As Integer
                    Try
                        intNumeroSeq = Integer.Parse(strSeqDraw)
                    Catch ex As Exception
                        MsgBox("Arquivo de resultados da Quina - QuinaResultado.txt- corrompido. Obtenha um outro atualizado e copie para a pasta de instalação do programa. ", MsgBoxStyle.Critical, "Problemas no arquivo de resultados...")
                        Return False
                    End Try
                    ' The keys and the lines go into parallel lists at the same index, so position
                    ' i of arrTemp belongs to position i of arrTemp2.
                    arrTemp.Add(strSeqDraw)
                    arrTemp2.Add(strPrognostico)
                End If
            End If
        Next
        'organizando arrays
        ' The Sort method is used to reorder items base on keys.
        ' The default comparer reorders the items in ascending order.
        ' define key-value arrays
        ReDim arrSeqDraw(arrTemp.Count - 1)
        ReDim arrResultadoTemp(arrTemp.Count - 1)
        For intIndex2 As Integer = 0 To arrTemp.Count - 1
            arrSeqDraw.SetValue(CInt(arrTemp(intIndex2)), intIndex2)
            arrResultadoTemp.SetValue(arrTemp2(intIndex2), intIndex2)
        Next
        ' Sorting against keys, nonkeys are sorted 
        Array.Sort(arrSeqDraw, arrResultadoTemp)
        ReDim arrResultado(arrResultadoTemp.Length - 1)
        arrResultadoTemp.CopyTo(arrResultado, 0)
        Return True
    End Function
    ''' <summary>
    ''' Loads the raw lines only. Nothing is trimmed, filtered or sorted, so callers that need draw
    ''' order must call OrganizarResultados afterwards.
    ''' </summary>
    Public Function LerArquivoResultados() As Boolean
        Dim strPath As String = Application.StartupPath
        strPath &= "\QuinaResultado.txt"
        Dim strFilePath As String = strPath
        Dim myFile As New System.IO.FileInfo(strFilePath)
        ' The file is looked up under Application.StartupPath, while the message shows strPathApp.
        If myFile.Exists Then
        Else
            MsgBox("-Arquivo de resultados da Quina -QuinaResultado.txt- danificado ou inexistente na pasta de instalação do programa.(" & strPathApp & ") Obtenha outro atualizado no site www.downloads.example/download.htm ou use um editor de texto para corrigir o erro no arquivo de resultados QuinaResultado.txt. ", MsgBoxStyle.Critical, "Problemas no arquivo de resultados...")
            Return False
        End If
        Dim rtb As New System.Windows.Forms.RichTextBox()
        rtb.LoadFile(strFilePath, System.Windows.Forms.RichTextBoxStreamType.PlainText)
        arrResultado = rtb.Lines
        Return True
    End Function
    ''' <summary>
    ''' Reads the draw number from the first and the last line of arrResultado. This assumes the
    ''' array is already sorted and non-empty, and that both lines start with digits.
    ''' </summary>
    Public Sub ObterSeqInicialFinalNew()
        Dim sequence As String = ""
        Dim strDezena As String
        Dim strDraw As String
        For intLoop As Integer = 0 To 1
            If intLoop = 0 Then
                sequence = arrResultado.GetValue(0)
            Else
                sequence = arrResultado.GetValue(arrResultado.Length - 1)
            End If
            strDezena = ""
            For intCount As Integer = 0 To 3
                ' Up to four characters are taken, stopping at the first blank, so "987 ..."
                ' yields 987.
                strDraw = Trim(sequence.Substring(intCount, 1))
                If strDraw = "" Then
                    'fim do numero
                    Exit For
                Else
                    strDezena &= strDraw
                End If
            Next
            If intLoop = 0 Then
                ' The text is converted to Integer implicitly. An empty or non-numeric draw number
                ' throws here, and the exception reaches the caller.
                intSeqInicial = strDezena
            Else
                intSeqFinal = strDezena
            End If
        Next
    End Sub
    ''' <summary>
    ''' Expects five two-digit numbers placed every three characters ("dd dd dd dd dd"). The first
    ''' pass groups the first digit of each number (positions 0, 3, 6, 9, 12) and the second pass
    ''' groups the second digit (positions 1, 4, 7, 10, 13). Each pass gives the size of the largest
    ''' group of equal digits minus one, in the range 0 to 4. The pair is tallied in arrCriterio and
    ''' returned as the two group sizes.
    ''' </summary>
    Public Function CriterioDeAcertoDoResultadoNew(Dezenas As String) As Array
        Dim strLinha As String = Dezenas
        'seta o numero zero na primeira posição
        Dim strZero As String = strLinha.Substring(12, 1)
        Dim strUm As String = strLinha.Substring(9, 1)
        Dim strDois As String = strLinha.Substring(6, 1)
        Dim strTres As String = strLinha.Substring(3, 1)
        Dim strQuatro As String = strLinha.Substring(0, 1)
        Dim intDezenasParImpar As Integer = 0
        Dim intRecord As Integer = 0
        Dim intDezenasFaixa As Integer = 0
        Dim intRecordF As Integer = 0
        Dim loopFinal As Integer = 0

        'Descobrindo pares/impares
        Do While loopFinal = 0
            If strZero = strUm Then intDezenasParImpar += 1
            If strZero = strDois Then intDezenasParImpar += 1
            If strZero = strTres Then intDezenasParImpar += 1
            If strZero = strQuatro Then intDezenasParImpar += 1
            ' Three or more positions matching the first digit means a group of at least four,
            ' which no later group can beat, so the search stops.
            If intDezenasParImpar >= 3 Then Exit Do

            intRecord = intDezenasParImpar
            intDezenasParImpar = 0
            ' A value equal to strZero was already counted in its group, so it is skipped to avoid
            ' counting the same group twice.
            If strUm = strZero Then
            Else
                If strUm = strDois Then intDezenasParImpar += 1
                If strUm = strTres Then intDezenasParImpar += 1
                If strUm = strQuatro Then intDezenasParImpar += 1
            End If
            If intDezenasParImpar >= 3 Then Exit Do
            If intDezenasParImpar > intRecord Then intRecord = intDezenasParImpar
            intDezenasParImpar = 0
            If strDois = strUm Or strDois = strZero Then
            Else
                If strDois = strTres Then intDezenasParImpar += 1
                If strDois = strQuatro Then intDezenasParImpar += 1
            End If
            If intDezenasParImpar > intRecord Then intRecord = intDezenasParImpar
            intDezenasParImpar = 0
            If strTres = strDois Or strTres = strUm Or strTres = strZero Then
            Else
                If strTres = strQuatro Then intDezenasParImpar += 1
            End If
            If intDezenasParImpar > intRecord Then intRecord = intDezenasParImpar
            ' The running maximum becomes the pass result. For the first digits of "05 12 15 33
            ' 38" (0,1,1,3,3), the largest group has two equal values, so the result is 1.
            intDezenasParImpar = intRecord
            Exit Do
        Loop

        'Descobrindo Faixa
        'seta o numero zero na primeira posição
        strZero = strLinha.Substring(13, 1)
        strUm = strLinha.Substring(10, 1)
        strDois = strLinha.Substring(7, 1)
        strTres = strLinha.Substring(4, 1)
        strQuatro = strLinha.Substring(1, 1)
        Dim loopFinalF As Integer = 0
        Do While loopFinalF = 0
            If strZero = strUm Then intDezenasFaixa += 1
            If strZero = strDois Then intDezenasFaixa += 1
            If strZero = strTres Then intDezenasFaixa += 1
            If strZero = strQuatro Then intDezenasFaixa += 1
            If intDezenasFaixa >= 3 Then Exit Do

            intRecordF = intDezenasFaixa
            intDezenasFaixa = 0
            If strUm = strZero Then
            Else
                If strUm = strDois Then intDezenasFaixa += 1
                If strUm = strTres Then intDezenasFaixa += 1
                If strUm = strQuatro Then intDezenasFaixa += 1
            End If
            If intDezenasFaixa >= 3 Then Exit Do
            If intDezenasFaixa > intRecordF Then intRecordF = intDezenasFaixa
            intDezenasFaixa = 0
            If strDois = strUm Or strDois = strZero Then
            Else
                If strDois = strTres Then intDezenasFaixa += 1
                If strDois = strQuatro Then intDezenasFaixa += 1
            End If
            If intDezenasFaixa > intRecordF Then intRecordF = intDezenasFaixa
            intDezenasFaixa = 0
            If strTres = strDois Or strTres = strUm Or strTres = strZero Then
            Else
                If strTres = strQuatro Then intDezenasFaixa += 1
            End If
            If intDezenasFaixa > intRecordF Then intRecordF = intDezenasFaixa
            intDezenasFaixa = intRecordF
            Exit Do
        Loop

        Dim num As Integer
        ' Both counts lie in 0 to 4, which matches the grid's 0-to-4 bounds in each dimension.
        num = arrCriterio.GetValue(intDezenasParImpar, intDezenasFaixa)
        num += 1
        arrCriterio.SetValue(num, intDezenasParImpar, intDezenasFaixa)
        ' Each returned value is a count plus one, which is the size of the largest equal-digit
        ' group, as text.
        Dim arrRetorno(1) As String
        arrRetorno.SetValue(CStr(intDezenasParImpar + 1), 0)
        arrRetorno.SetValue(CStr(intDezenasFaixa + 1), 1)

        Return arrRetorno

    End Function
    ''' <summary>
    ''' Reads the first line of author.dll from the startup folder and converts it to Long through
    ''' an "&amp;H" prefix, so it is read as hexadecimal. The key passes when that value minus 20 is
    ''' an exact multiple of a fixed hex constant. A missing file, an empty line or unparsable text
    ''' returns False.
    ''' </summary>
    Public Function ValidaKeyOLD() As Boolean
        Dim strPath As String = Application.StartupPath
        strPath &= "\author.dll"
        Dim strFilePath As String = strPath
        Dim myFile As New System.IO.FileInfo(strFilePath)
        If Not myFile.Exists Then
            Return False
        End If
        Dim serialNumber As String = String.Empty
        Dim serialNumerico As Long
        Try
            Dim sr As System.IO.StreamReader = New System.IO.StreamReader(strFilePath, System.Text.Encoding.Default, False)
            Try
                serialNumber = sr.ReadLine
                serialNumber = Trim(serialNumber)
                If Len(serialNumber) <= 0 Then
                    Return False
                End If
                serialNumber = "&H" & serialNumber
                ' Converting a string to Long implicitly accepts the &H prefix, and text that is
                ' not hex throws into the Catch.
                serialNumerico = serialNumber
            Catch ex As Exception
                Return False
            Finally
                sr.Close()
            End Try
        Catch ex As Exception
            Return False
        End Try
        Dim serialSubKey As Long = serialNumerico - 20

        Dim serialSoftwareStr As String = "&H73726D6E"
        Dim serialSoftwareLong As Long = serialSoftwareStr
        Dim serialRest As Long = serialSubKey Mod serialSoftwareLong
        If serialRest = 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Counts how often each number from 1 to 60 appears across all result lines. Six two-digit
    ''' numbers are read at offsets 0, 3, 6, 9, 12 and 15 of the block that starts just after the
    ''' draw number's separator. The counts are stored in arrNumVezesDezSaiu, and the highest count
    ''' is returned.
    ''' </summary>
    Public Function NumVezesDezenaMaisSaiu() As Integer
        Dim strResultadoSorteado As String = ""
        Dim arrNumVezesDez(59) As Integer
        For intIndexx As Integer = 0 To arrResultado.Length - 1
            strResultadoSorteado = arrResultado.GetValue(intIndexx)
            Dim intSeqDraw As Integer
            Dim strSeqDraw As String = ""
            Dim strNum As String
            Dim intinx As Integer
            For intinx = 0 To 3
                ' These Substring calls are outside the Try, so a blank or very short line throws
                ' to the caller instead of showing the message.
                strNum = Trim(strResultadoSorteado.Substring(intinx, 1)) 'Sequencia das dezenas sorteadas(aí).
                If strNum = "" Then
                    Exit For
                Else
                    strSeqDraw &= strNum
                End If
            Next
            Dim strPrognostico As String = strResultadoSorteado.Substring(intinx + 1, 18) 'Prognostico sorteado (número com 18 caracteres)
            Try
                Dim arrDezenas(5) As Integer
                Dim intdz1 As Integer = Integer.Parse(strPrognostico.Substring(0, 2))
                arrDezenas(0) = intdz1
                Dim intdz2 As Integer = Integer.Parse(strPrognostico.Substring(3, 2))
                arrDezenas(1) = intdz2
                Dim intdz3 As Integer = Integer.Parse(strPrognostico.Substring(6, 2))
                arrDezenas(2) = intdz3
                Dim intdz4 As Integer = Integer.Parse(strPrognostico.Substring(9, 2))
                arrDezenas(3) = intdz4
                Dim intdz5 As Integer = Integer.Parse(strPrognostico.Substring(12, 2))
                arrDezenas(4) = intdz5
                Dim intdz6 As Integer = Integer.Parse(strPrognostico.Substring(15, 2))
                arrDezenas(5) = intdz6

                For intCount As Integer = 0 To 5
                    Dim numero As Integer = arrDezenas.GetValue(intCount)
                    ' A number of 0 or above 60 gives an index outside the array and goes to the
                    ' Catch. Since the copy comes after the loop, arrNumVezesDezSaiu stays
                    ' untouched when 0 is returned.
                    Dim numSoma As Integer = arrNumVezesDez.GetValue(numero - 1)
                    numSoma += 1
                    arrNumVezesDez.SetValue(numSoma, numero - 1)
                    intSeqDraw = numero
                Next
            Catch ex As Exception
                Dim myMessage(4) As String
                myMessage(0) = "O arquivo de resultados parece estar corrompido." & vbCrLf
                myMessage(1) = ex.ToString
                myMessage(2) = vbCrLf & "Linha: "
                myMessage(3) = strResultadoSorteado
                myMessage(4) = vbCrLf & "Não é possível continuar."
                MsgBox(String.Concat(myMessage), MsgBoxStyle.Critical, "Arquivo com problemas...")
                Return 0
            End Try
        Next
        ' The counts are copied in number order before the sort below, because sorting loses which
        ' count belongs to which number.
        For intIndex As Integer = 0 To arrNumVezesDez.Length - 1
            Dim sti As String = arrNumVezesDez.GetValue(intIndex)
            arrNumVezesDezSaiu.SetValue(sti, intIndex)
        Next

        ' After the ascending sort, the last element is the largest count, which is the value
        ' returned.
        Array.Sort(arrNumVezesDez)
        Dim lenght As Integer = arrNumVezesDez.Length - 1
        Dim intRetorno As Integer = Convert.ToInt32(arrNumVezesDez.GetValue(lenght))
        Return intRetorno

    End Function
    ''' <summary>
    ''' Requires both license files to load, their installation numbers to match, and the serial to
    ''' begin with "MM". It then checks that the hex value after the prefix, minus a fixed constant,
    ''' is an exact multiple of the six-digit installation number. A serial shorter than two
    ''' characters throws to the caller, as does a remainder that is not hex.
    ''' </summary>
    Public Function ValidaKeyME_OLD() As Boolean
        If VerificarQuthorDll() = False Then Return False
        If VerificarAuthorDll() = False Then Return False
        If strNumeroInstalacaoAuthor = strNumeroInstalacaoQuthor Then
        Else
            Return False
        End If
        Dim strSerial As String = strNumeroSerial
        Dim strChave As String = strSerial.Substring(0, 2)
        If strChave = "MM" Then
        Else
            Return False
        End If
        Dim intLenght As Integer = strSerial.Length
        Dim serialNumber As String = strSerial.Substring(2)
        Dim serialNumerico As Long
        serialNumber = "&H" & serialNumber
        serialNumerico = serialNumber
        Dim serialSoftwareStr As String = "&H73726D6E"
        Dim serialSoftwareLong As Long = serialSoftwareStr
        Dim serialSubKey As Long = serialNumerico - serialSoftwareLong
        Dim strNum As String = strNumeroInstalacaoQuthor
        Dim intSerialSoftware As Integer = Integer.Parse(strNum)
        Dim serialRest As Long = serialSubKey Mod intSerialSoftware
        If serialRest = 0 Then
        Else
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Uses quthor.dll in the user's ApplicationData folder. Line one holds the installation number
    ''' and line two the click count, each stored as two hex digits per character. A missing or
    ''' unreadable file is rebuilt from the clock with the click count reset to "0". It returns
    ''' False only when that rewrite fails.
    ''' </summary>
    Public Function VerificarQuthorDll() As Boolean
        Dim blnErro As Boolean = False
        Dim myStr As String = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))
        myStr &= "\quthor.dll"

        Dim myFile As New System.IO.FileInfo(myStr)

        If myFile.Exists Then
            Try
                Dim sr As System.IO.StreamReader = New System.IO.StreamReader(myStr, System.Text.Encoding.Default, False)
                Try
                    strNumeroInstalacaoQuthor = sr.ReadLine
                    strCliqueCalcularJogos = sr.ReadLine
                    Dim strResult As String = String.Empty
                    ' Each two-hex-digit pair becomes one character, so "3132" decodes to "12".
                    For intIndex As Integer = 1 To Len(strNumeroInstalacaoQuthor) Step 2
                        strResult &= Chr(CInt("&H" & Mid(strNumeroInstalacaoQuthor, intIndex, 2)))
                    Next
                    strNumeroInstalacaoQuthor = strResult
                    ' The number must have six characters that Integer.Parse accepts; the parsed
                    ' value itself is discarded.
                    If strNumeroInstalacaoQuthor.Length = 6 Then
                        Dim intNum1 As Integer = Integer.Parse(strNumeroInstalacaoQuthor)
                    Else
                        blnErro = True
                    End If
                Catch ex As Exception
                    blnErro = True
                Finally
                End Try

                'Leitura das cliques
                Try

                    Dim strResult As String = String.Empty
                    For intIndex As Integer = 1 To Len(strCliqueCalcularJogos) Step 2
                        strResult &= Chr(CInt("&H" & Mid(strCliqueCalcularJogos, intIndex, 2)))
                    Next
                    strCliqueCalcularJogos = strResult

                    ' This parse only validates the decoded click count.
                    Dim intNum1 As Integer = Integer.Parse(strCliqueCalcularJogos)
                Catch ex As Exception
                    blnErro = True
                Finally
                    ' The reader is closed in the second Finally, so it stays open through the
                    ' click-count decoding.
                    sr.Close()
                End Try
            Catch ex As Exception
                blnErro = True
            End Try
        End If

        ' Any problem with either line rebuilds the whole file, so a damaged click count also
        ' replaces the installation number.
        If Not myFile.Exists Or blnErro Then
            ' Opening the stream happens outside the Try, so a failure to create the file throws
            ' to the caller.
            Dim aFileStream As New System.IO.FileStream(myStr, System.IO.FileMode.Create, System.IO.FileAccess.Write)
            Dim sWriter As New System.IO.StreamWriter(aFileStream)
            Dim ToDayTime As String
            ToDayTime = Now.ToString()
            Dim intDia As Integer = Now.Day
            Dim intHora As Integer = Now.Hour
            Dim intTotalDia As Integer = intDia + intHora
            Dim intMes As Integer = Now.Month
            Dim intMinuto As Integer = Now.Minute
            Dim intTotalMes As Integer = intMes + intMinuto
            Dim intAno As Integer = Now.Year
            Dim intSegundo As Integer = Now.Second
            Dim intTotalAno As Integer = intAno + intSegundo
            Dim strTotalAno As String = Convert.ToString(intTotalAno)
            ' Takes characters 2 and 3 of the four-digit sum of year and second.
            strTotalAno = strTotalAno.Substring(2, 2)
            strNumeroInstalacaoQuthor = strTotalAno
            ' The "0#" format pads to two digits: month plus minute of 7 gives "07". Month plus
            ' minute and day plus hour never exceed two digits, so the number always has six
            ' characters.
            strNumeroInstalacaoQuthor &= Format(intTotalMes, "0#")
            strNumeroInstalacaoQuthor &= Format(intTotalDia, "0#")
            Dim strResult As String = String.Empty
            For intIndex As Integer = 1 To Len(strNumeroInstalacaoQuthor)
                ' Each character is written as its ASCII code in hex, so a digit 0 to 9 becomes
                ' "30" to "39". This is the form the read path above decodes.
                strResult &= Hex(Asc(Mid(strNumeroInstalacaoQuthor, intIndex, 1)))
            Next
            strCliqueCalcularJogos = "0"
            Dim strResultCliques As String = String.Empty
            For intIndex As Integer = 1 To Len(strCliqueCalcularJogos)
                strResultCliques &= Hex(Asc(Mid(strCliqueCalcularJogos, intIndex, 1)))
            Next

            Try
                sWriter.WriteLine(strResult) 'Escreve numero serial criptografado
                sWriter.WriteLine(strResultCliques) 'Escreve Cliques...
                sWriter.Close()
            Catch ex As Exception
                ' After a failed write, the in-memory values fall back to the defaults, while the
                ' file stays as far as it was written.
                strNumeroInstalacaoQuthor = strNumInstalacaoStandard
                strCliqueCalcularJogos = "31"
                MsgBox(Msgquthor & "O sistema retornou: " & ex.Message, MsgBoxStyle.Information, "Erro...")
                Return False
            Finally
                sWriter.Close()
            End Try
        End If
        Return True


    End Function
    ''' <summary>
    ''' Uses author.dll in the startup folder. Line one is the serial, stored as hex character
    ''' codes, and line two is the plain six-digit installation number. That number must equal
    ''' strNumeroInstalacaoQuthor, so VerificarQuthorDll has to run first. On any mismatch or error
    ''' the file is rewritten with strSerialStandard and the current quthor installation number.
    ''' </summary>
    Public Function VerificarAuthorDll() As Boolean
        Dim blnValoresInvalidos As Boolean
        Dim myStr As String = Application.StartupPath
        myStr &= "\author.dll"
        Dim myFile As New System.IO.FileInfo(myStr)
        If myFile.Exists Then
            If myFile.Exists Then
                Try
                    Dim sr As System.IO.StreamReader = New System.IO.StreamReader(myStr, System.Text.Encoding.Default, False)
                    Try
                        strNumeroSerial = sr.ReadLine
                        strNumeroInstalacaoAuthor = sr.ReadLine
                        Dim strResult As String = String.Empty
                        For intIndex As Integer = 1 To Len(strNumeroSerial) Step 2
                            strResult &= Chr(CInt("&H" & Mid(strNumeroSerial, intIndex, 2)))
                        Next
                        strNumeroSerial = strResult
                        ' serialValido is set only when an existing file is read; the rewrite path
                        ' below leaves it unchanged.
                        serialValido = strNumeroSerial Like "QM*"
                        If Not serialValido Then blnValoresInvalidos = True
                        If strNumeroInstalacaoAuthor.Length = 6 Then
                            Dim intNum1 As Integer = Integer.Parse(strNumeroInstalacaoAuthor)
                            ' The comparison uses the value VerificarQuthorDll loaded. If that has
                            ' not run yet, the comparison fails and the file is rewritten.
                            If strNumeroInstalacaoAuthor <> strNumeroInstalacaoQuthor Then blnValoresInvalidos = True
                        Else
                            blnValoresInvalidos = True
                        End If
                    Catch ex As Exception
                        blnValoresInvalidos = True
                    Finally
                        sr.Close()
                    End Try
                Catch ex As Exception
                    blnValoresInvalidos = True
                End Try
            End If
        End If

        If Not myFile.Exists Or blnValoresInvalidos Then
            ' The stream is opened before the Try, so a failure to create the file reaches the
            ' caller.
            Dim aFileStream As New System.IO.FileStream(myStr, System.IO.FileMode.Create, System.IO.FileAccess.Write)
            Dim sWriter As New System.IO.StreamWriter(aFileStream)
            strNumeroSerial = strSerialStandard
            strNumeroInstalacaoAuthor = strNumeroInstalacaoQuthor
            Dim strResult As String = String.Empty
            For intIndex As Integer = 1 To Len(strNumeroSerial)
                strResult &= Hex(Asc(Mid(strNumeroSerial, intIndex, 1)))
            Next
            Try
                sWriter.WriteLine(strResult) 'Escreve numero serial criptografado
                sWriter.WriteLine(strNumeroInstalacaoAuthor)
            Catch ex As Exception
                strNumeroSerial = strSerialStandard
                strNumeroInstalacaoAuthor = strNumeroInstalacaoQuthor
                MsgBox(MsgAuthor & "O sistema retornou: " & ex.Message, MsgBoxStyle.Information, "Erro...")
                Return False
            Finally
                sWriter.Close()
            End Try

        End If
        Return True
    End Function
    ''' <summary>
    ''' Performs the same serial check as ValidaKeyME_OLD but skips the file checks: the "MM"
    ''' prefix, then the hex remainder minus a fixed constant must be a multiple of the installation
    ''' number. The module globals must already be loaded.
    ''' </summary>
    Public Function ValidaKeyME_MegaMax_() As Boolean
        Dim strSerial As String = strNumeroSerial
        Dim strChave As String = strSerial.Substring(0, 2)
        If strChave = "MM" Then
        Else
            Return False
        End If
        Dim intLenght As Integer = strSerial.Length
        Dim serialNumber As String = strSerial.Substring(2)
        Dim serialNumerico As Long
        serialNumber = "&H" & serialNumber
        ' The implicit conversion reads the text as hex because of the &H prefix, and throws on
        ' non-hex input.
        serialNumerico = serialNumber
        Dim serialSoftwareStr As String = "&H73726D6E"
        Dim serialSoftwareLong As Long = serialSoftwareStr
        Dim serialSubKey As Long = serialNumerico - serialSoftwareLong
        Dim strNum As String = strNumeroInstalacaoQuthor
        Dim intSerialSoftware As Integer = Integer.Parse(strNum)
        ' An installation number of 0 makes this Mod throw, and that exception is not caught here.
        Dim serialRest As Long = serialSubKey Mod intSerialSoftware
        If serialRest = 0 Then
        Else
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Performs the same check for serials with the "QM" prefix. With an installation number of
    ''' 100000, a hex value exceeding the constant by 300000 leaves a remainder of 0 and passes,
    ''' while one exceeding it by 300001 fails.
    ''' </summary>
    Public Function ValidaKeyME_QuinaMax() As Boolean
        Dim strSerial As String = strNumeroSerial
        Dim strChave As String = strSerial.Substring(0, 2)
        If strChave = "QM" Then
        Else
            Return False
        End If
        Dim intLenght As Integer = strSerial.Length
        Dim serialNumber As String = strSerial.Substring(2)
        Dim serialNumerico As Long
        serialNumber = "&H" & serialNumber
        serialNumerico = serialNumber
        Dim serialSoftwareStr As String
        serialSoftwareStr = "&H73726D6E"
        Dim serialSoftwareLong As Long = serialSoftwareStr
        Dim serialSubKey As Long = serialNumerico - serialSoftwareLong
        Dim strNum As String
        strNum = strNumeroInstalacaoQuthor       'numero instalaçao
        ' The installation number comes from strNumeroInstalacaoQuthor, so VerificarQuthorDll or
        ' ReadNTUthorDll must have loaded it first. Text that does not parse throws to the caller.
        Dim intSerialSoftware As Integer = Integer.Parse(strNum)
        Dim serialRest As Long = serialSubKey Mod intSerialSoftware
        If serialRest = 0 Then
        Else
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Reverses CriptografarNumero. It drops the two-character random code at each end, maps each
    ''' remaining code to its index in arrCifra, and turns that digit back into a character through
    ''' its hex code "3" followed by the digit. For example, the codes at indexes 1 and 2 give
    ''' "3132" and then "12".
    ''' </summary>
    Public Function DescriptografarNumero(strCifra As String) As String
        ' Input shorter than four characters makes this Substring throw.
        strCifra = strCifra.Substring(2, strCifra.Length - 4)
        Dim strResult As String = String.Empty
        For intIndex As Integer = 0 To strCifra.Length - 1 Step 2
            Dim strTwo As String = strCifra.Substring(intIndex, 2)
            For intCount As Integer = 0 To 9 ' Try...
                ' A code not found in arrCifra adds nothing, so unknown pairs vanish from the
                ' result without an error.
                If arrCifra(intCount) = strTwo Then 'found
                    strResult &= "3" & intCount
                    Exit For
                End If
            Next
        Next
        Dim strNumEncrypted As String = String.Empty
        For intIndex As Integer = 1 To Len(strResult) Step 2
            strNumEncrypted &= Chr(CInt("&H" & Mid(strResult, intIndex, 2)))
        Next
        Return strNumEncrypted
    End Function
    ''' <summary>
    ''' Encodes a string of decimal digits. Each character's hex code ends in the digit itself, and
    ''' that low hex digit selects its arrCifra code; one random code is added at each end. Only
    ''' decimal digits round-trip: a character whose low hex digit is a letter makes Convert.ToInt32
    ''' throw.
    ''' </summary>
    Public Function CriptografarNumero(strNumInstalacao As String) As String
        Dim strResult As String = String.Empty
        For intIndex As Integer = 1 To Len(strNumInstalacao)
            strResult &= Hex(Asc(Mid(strNumInstalacao, intIndex, 1)))
        Next
        Dim strNumeroEncrypted As String = String.Empty
        For intIndex As Integer = 0 To strResult.Length - 1 Step 2
            Dim strDigito As String = strResult.Substring(intIndex + 1, 1)
            Dim intIndexCifra As Integer = Convert.ToInt32(strDigito)
            strNumeroEncrypted &= arrCifra(intIndexCifra)
        Next
        ' A Static Random is created once and reused by every call, so quick repeated calls do not
        ' get the same seed and the same padding.
        Static jam As New Random()
        Dim intRandom As Integer = 0
        intRandom = jam.Next(0, 10)
        strNumeroEncrypted = arrCifra(intRandom) & strNumeroEncrypted
        intRandom = jam.Next(0, 10)
        strNumeroEncrypted &= arrCifra(intRandom)
        Return strNumeroEncrypted
    End Function
    ''' <summary>
    ''' Ends a progress thread (frmBar, frmBarR or frmBarJoin shown with ShowDialog): its form closes
    ''' itself at the next tick of its timer, and this waits for the thread to end.
    ''' </summary>
    Public Sub FecharBar(barra As System.Threading.Thread)
        fimTrabalho = True
        ' Join blocks the caller until the progress thread has ended.
        barra.Join()
        ' The flag is cleared after the join; left set, the next progress form's timer would close
        ' that form at once.
        fimTrabalho = False
    End Sub
    ''' <summary>
    ''' Overwrites ntuthor.dll in ApplicationData with the two values, each encoded by
    ''' CriptografarNumero. The random padding means the same values produce different file contents
    ''' on each write. ReadNTUthorDll reads the file back.
    ''' </summary>
    Public Function WriteNTUthorDll(strNumeroInstalacao As String, strCliques As String) As Boolean
        Dim strNumeroInstalacaoBytes As String = CriptografarNumero(strNumeroInstalacao)
        Dim strCliquesBytes As String = CriptografarNumero(strCliques)
        Dim myStr As String = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))
        myStr &= "\ntuthor.dll"
        ' An error while creating the stream happens before the Try and reaches the caller.
        Dim aFileStream As New System.IO.FileStream(myStr, System.IO.FileMode.Create, System.IO.FileAccess.Write)
        Dim sWriter As New System.IO.StreamWriter(aFileStream)
        Try
            sWriter.WriteLine(strNumeroInstalacaoBytes) 'Escreve numero serial criptografado
            sWriter.WriteLine(strCliquesBytes)
        Catch ex As Exception
            Return False
        Finally
            sWriter.Close()
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Reads the two encoded lines from ntuthor.dll and decodes them into strNumeroInstalacaoQuthor
    ''' and strCliqueCalcularJogos. If decoding fails partway, the globals keep whatever was
    ''' assigned before the exception.
    ''' </summary>
    Public Function ReadNTUthorDll() As Boolean
        Dim myStr As String = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))
        myStr &= "\ntuthor.dll"

        Dim myFile As New System.IO.FileInfo(myStr)
        If Not myFile.Exists Then
            MsgBox("Não existe o arquivo de configuração Instalação-Cliques.", MsgBoxStyle.Information, "Erro...")
            Return False
        End If
        ' Opening the reader is outside the Try, so a file that exists but cannot be opened throws
        ' to the caller.
        Dim sr As System.IO.StreamReader = New System.IO.StreamReader(myStr, System.Text.Encoding.Default, False)
        Try
            strNumeroInstalacaoQuthor = sr.ReadLine
            strCliqueCalcularJogos = sr.ReadLine
            strNumeroInstalacaoQuthor = DescriptografarNumero(strNumeroInstalacaoQuthor)
            strCliqueCalcularJogos = DescriptografarNumero(strCliqueCalcularJogos)

            Return True
        Catch ex As Exception
            MsgBox("Impossível ler o arquivo de configuração Instalação-Cliques.", MsgBoxStyle.Information, "Erro...")
            Return False
        Finally
            sr.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reads the first line of valoresQuina.txt as eleven values separated by "-". Exactly eleven
    ''' fields are kept as they are; any other count, a read error or a missing file makes
    ''' arrValores an eleven-element copy of arrValoresOriginal.
    ''' </summary>
    Public Sub LerValoresDasApostas()
        Dim strPath As String = Application.StartupPath
        strPath &= "\valoresQuina.txt"
        Dim myFile As New System.IO.FileInfo(strPath)
        If myFile.Exists Then
            Try
                Dim sr As System.IO.StreamReader = New System.IO.StreamReader(strPath, System.Text.Encoding.Default, False)
                Dim line As String
                Try
                    line = sr.ReadLine
                    arrValores = Split(line, "-")
                    Dim len As Integer = arrValores.Length
                    If len = 11 Then
                    Else
                        ' Array.Resize also works when arrValores is still Nothing, and it trims a
                        ' longer split to eleven before the defaults overwrite every slot.
                        Array.Resize(arrValores, 11)
                        Array.Copy(arrValoresOriginal, arrValores, arrValoresOriginal.Length)

                    End If
                Catch ex As Exception
                    Array.Resize(arrValores, 11)
                    Array.Copy(arrValoresOriginal, arrValores, arrValoresOriginal.Length)
                Finally
                    sr.Close()
                End Try
            Catch ex As Exception
                Array.Resize(arrValores, 11)
                Array.Copy(arrValoresOriginal, arrValores, arrValoresOriginal.Length)
            End Try
        Else
            Array.Resize(arrValores, 11)
            Array.Copy(arrValoresOriginal, arrValores, arrValoresOriginal.Length)
        End If
    End Sub
    ''' <summary>
    ''' Returns a file name without folder or extension for a save in "Meus Jogos": nomeSave, an
    ''' underscore, the date as yyyy_MM_dd, and a "(n)" suffix that counts up from 2 until no .qna
    ''' file with that name exists. The numbering logic assumes a 17-character base name, which
    ''' means nomeSave has exactly six characters.
    ''' </summary>
    Public Function CriarNomeQuinaSave(nomeSave As String) As String
        Dim tempstr As String = String.Empty
        Dim strAno As String
        Dim strMes As String
        Dim strDia As String
        Dim strNomeArquivo As String
        Dim x As String
        x = Application.StartupPath & "\Meus Jogos"
        strDia = Format(Now.Date, "dd")
        strMes = Format(Now.Date, "MM")
        strAno = Format(Now.Date, "yyyy")
        strNomeArquivo = (nomeSave & "_" & strAno & "_" & strMes & "_" & strDia)
        Dim FileName As String = Path.Combine(x, strNomeArquivo & ".qna")
        Dim myNumberContador As String
        Dim myCount As Integer = 2
        Dim Counter As Integer = 5

        Do While Counter = 5
            If System.IO.File.Exists(FileName) Then
                ' A plain base name of 17 characters that already exists first gets "(2)".
                If strNomeArquivo.Length = 17 Then
                    strNomeArquivo = strNomeArquivo & "(" & myCount & ")"
                    FileName = Path.Combine(x, strNomeArquivo & ".qna")
                Else
                    ' A name of 20 characters carries a one-digit suffix, whose digit sits at
                    ' index 18; "(2)" becomes "(3)".
                    If strNomeArquivo.Length = 20 Then
                        myNumberContador = strNomeArquivo.Substring(18, 1)
                        myCount = Convert.ToInt32(myNumberContador)
                        myCount += 1
                        strNomeArquivo = strNomeArquivo.Substring(0, 17) & "(" & myCount & ")"
                        FileName = Path.Combine(x, strNomeArquivo & ".qna")
                    Else
                        ' Longer suffixes are read from index 18 up to the closing parenthesis:
                        ' "(10)" gives a length-2 substring "10" and becomes "(11)".
                        myNumberContador = strNomeArquivo.Substring(18, strNomeArquivo.Length - 1 - 18)
                        myCount = Convert.ToInt32(myNumberContador)
                        myCount += 1
                        strNomeArquivo = strNomeArquivo.Substring(0, 17) & "(" & myCount & ")"
                        FileName = Path.Combine(x, strNomeArquivo & ".qna")
                    End If
                End If
            Else
                ' Counter changes only when the candidate file does not exist, so the loop runs
                ' until a free name is found.
                Counter = 10
            End If
        Loop

        Return strNomeArquivo
    End Function
    ''' <summary>
    ''' Overwrites strFullPath with only the selected items of the list box, one per line. A write
    ''' error shows a message and returns False, and the Finally closes the writer and the stream on
    ''' every path. Errors while creating the file stream occur before the Try and reach the caller.
    ''' </summary>
    Public Function GravarJogos(strFullPath As String, lstJogosCalculados As ListBox) As Boolean
        Dim aFileStream As New System.IO.FileStream(strFullPath, System.IO.FileMode.Create, System.IO.FileAccess.Write)
        Dim sWriter As New System.IO.StreamWriter(aFileStream)
        Try
            Dim strVolante As String
            Try
                For intLoop As Integer = 0 To lstJogosCalculados.SelectedItems.Count - 1
                    strVolante = lstJogosCalculados.SelectedItems.Item(intLoop).ToString()
                    sWriter.WriteLine(strVolante)
                Next
            Catch ex As Exception
                MsgBox("Erro ao gravar jogos. O sistema retornou: " & ex.Message, MsgBoxStyle.Information, "Erro...")
                Return False
            End Try
        Finally
            sWriter.Close()
            aFileStream.Close()
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Passing this comparer to a sort gives descending, case-insensitive order, because it swaps
    ''' the arguments before calling CaseInsensitiveComparer.
    ''' </summary>
    Public Class myReverserClass
        Implements Collections.IComparer

        ' Calls CaseInsensitiveComparer.Compare with the parameters reversed.
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
         Implements Collections.IComparer.Compare
            Return (New CaseInsensitiveComparer()).Compare(y, x)
        End Function

    End Class
End Module

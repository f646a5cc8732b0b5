' Part of the lottery form: it reads MegaResultado.txt into rtfResultado and arrResultado to find
' the latest draw number and to fill dgvResultado with a range of draws. It lists hit counts into
' dvwAcerto and saves the chosen dezenas and the calculated games in arrCard to a .mse file. Games
' are strings of two-digit dezenas. CompararDezenas counts the dezenas two games share,
' JoinQuinaToSena merges two quinas, CompletarQuina adds a random dezena from arrNum, and
' OrdenarSeisDezenas sorts six. TransformarQuinaEmSenaFast combines these into senas in
' arrJoinSena while a background thread shows a progress dialog. fimBar is reset before each
' thread starts and is checked inside the loops to stop the work.
Imports System.ComponentModel
Imports System.IO

Partial Public Class frmMega
    Inherits System.Windows.Forms.Form

    ' *********************************************************   FUNÇÕES   **************************************************************************

    ''' <summary>
    ''' Retorna o numero do ultimo sorteio da Mega Sena registrando no final de 'MegaResultado.txt'
    ''' Se houver erro que signifique arquivo corrompido ou inexistente, retornará "0"
    ''' </summary>
    ''' <returns>Retorna uma string do número do ultimo sorteio ou "0"</returns>
    Private Function SequencialDoUltimoSorteio() As String
        Dim strPathFull As String
        Dim strFileMegaResultado As String
        Dim strCarac As String
        Dim strLinha As String
        Dim strSequencial As String
        Dim intNum, intCont, intSequencial, intPosIni, intPosFim As Integer
        Dim fiSequencial As FileInfo
        Dim rdNumero As Boolean

        ' Looked up by the fixed name MegaResultado.txt in the program folder.
        strFileMegaResultado = Application.StartupPath
        strFileMegaResultado = strFileMegaResultado & "\MegaResultado.txt"

        ' The file's existence is checked before LoadFile is attempted, so a missing file gives
        ' the message and "0".
        fiSequencial = New FileInfo(strFileMegaResultado)
        If fiSequencial.Exists Then

        Else
            MsgBox("Arquivo de resultados da MegaSena -MegaResultado.txt- danificado " & _
                   "ou inexistente na pasta de instalação do programa. " & _
                   "Obtenha outro atualizado e copie para a pasta. ", MsgBoxStyle.Critical, _
                   "Problemas no arquivo de resultados...")
            SequencialDoUltimoSorteio = "0"
            Exit Function
        End If

        ' PlainText loads the file as ordinary text, so each line of the file becomes one entry of
        ' rtfResultado.Lines.
        rtfResultado.LoadFile(strFileMegaResultado, RichTextBoxStreamType.PlainText)

        ' arrResultado is a form field, and MostrarResultados later reads it by draw number, so
        ' this load must happen before any call to MostrarResultados.
        arrResultado = rtfResultado.Lines

        intNum = arrResultado.Length - 1
        ' intNum is the last index, so a file with fewer than 500 lines is treated as damaged and
        ' "0" is returned.
        If intNum < 499 Then
            MsgBox("Arquivo de resultados da MegaSena -MegaResultado.txt- danificado " & _
                   "ou inexistente na pasta de instalação do programa. " & _
                   "Obtenha outro atualizado e copie para a pasta. ", MsgBoxStyle.Critical, _
                   "Problemas no arquivo de resultados...")
            SequencialDoUltimoSorteio = "0"
            Exit Function
        End If

        ' The loop scans from the last line backwards, so trailing blank lines are skipped and
        ' only the last non-empty line is used.
        strSequencial = ""
        For intCont = intNum To 0 Step -1
            strLinha = CStr(arrResultado.GetValue(intCont))
            If strLinha = "" Then
                Continue For
            End If
            ' A last non-empty line shorter than 27 characters is reported as a damaged file. No
            ' other lines are checked.
            If strLinha.Length < 27 Then
                MsgBox("Arquivo de resultados da MegaSena -MegaResultado.txt- danificado " & _
                       "ou inexistente na pasta de instalação do programa. " & _
                       "Obtenha um outro atualizado e copie para a pasta. ", MsgBoxStyle.Critical, _
                       "Problemas no arquivo de resultados...")
                SequencialDoUltimoSorteio = "0"
                Exit Function
            End If
            intPosIni = 0
            ' The first four characters of the line are copied exactly, spaces included. For
            ' example, a line starting "2712 ..." gives "2712".
            For intPosIni = 0 To 3
                strCarac = strLinha.Substring(intPosIni, 1)
                If strCarac = "" Then
                    Exit For
                End If
                strSequencial = strSequencial & strCarac
            Next
            If strSequencial = "" Then
                SequencialDoUltimoSorteio = "0"
                Exit Function
            Else
                Try
                    ' The parse only validates the text. Integer.Parse accepts surrounding
                    ' whitespace, so a padded value like "123 " passes, and the unparsed
                    ' four-character string is what gets returned.
                    intSequencial = Integer.Parse(strSequencial)
                Catch ex As Exception
                    MsgBox("Arquivo de resultados da MegaSena -MegaResultado.txt- danificado " & _
                           "ou inexistente na pasta de instalação do programa. " & _
                           "Obtenha um outro atualizado e copie para a pasta. ", MsgBoxStyle.Critical, _
                           "Problemas no arquivo de resultados...")
                    SequencialDoUltimoSorteio = "0"
                    Exit Function
                End Try

                SequencialDoUltimoSorteio = strSequencial
                Exit Function

            End If
        Next
        ' This is reached only when every line is empty.
        SequencialDoUltimoSorteio = "0"

    End Function
    '*****************************************************************************************************************************************************

    ' *********************************************************   MÉTODOS   **************************************************************************

    ''' <summary>
    ''' Rotina para limpar o txtAcerto que serve para informação enquanto calculo os acertos de cada jogo salvo.
    ''' </summary>
    Private Sub LimparTxtAcerto()
        ' Removes the hit rows built by the MostrarAcertosPara* routines and hides txtAcerto.
        dvwAcerto.Rows.Clear()
        txtAcerto.Visible = False
    End Sub
    ''' <summary>Rotina para mostrar os acertos de MEGASENA de cada aposta salva</summary>
    Sub MostrarAcertosParaSena()
        Dim intCont As Integer
        Dim strLinha As String

        If arrSena.Count > 0 Then

        Else

        End If

        ' arrSenaInt and arrSenaStr are parallel arrays indexed by saved game. A row is added only
        ' for a nonzero hit count, and the game number shown is index + 1. For example, index 2
        ' with count 6 becomes the row "3", "6", arrSenaStr(2).
        For intCont = 0 To arrSenaInt.Length - 1
            If CInt(arrSenaInt.GetValue(intCont)) = 0 Then
            Else
                strLinha = CType(intCont + 1, String) + " - " + CType(arrSenaInt.GetValue(intCont), String) + " * " + CType(arrSenaStr.GetValue(intCont), String)
                ' The grid columns are the game number, the number of hits and the text from
                ' arrSenaStr for that game.
                dvwAcerto.Rows.Add(CType(intCont + 1, String), CType(arrSenaInt.GetValue(intCont), String), CType(arrSenaStr.GetValue(intCont), String))
            End If

        Next

    End Sub
    ''' <summary>Rotina para mostrar os acertos de QUINA de cada aposta salva</summary>
    Private Sub MostrarAcertosParaQuina()
        Dim intCont, intCont2 As Integer
        Dim strLinha As String

        If arrQuina.Count > 0 Then
            For intCont2 = 0 To arrQuina.Count - 1
            Next

        Else

        End If


        ' This uses the same pattern as MostrarAcertosParaSena, with arrQuinaInt and arrQuinaStr
        ' as the parallel arrays. Games with zero hits get no row.
        For intCont = 0 To arrQuinaInt.Length - 1
            If CInt(arrQuinaInt.GetValue(intCont)) = 0 Then
            Else
                strLinha = CType(intCont + 1, String) + " - " + CType(arrQuinaInt.GetValue(intCont), String) + " * " + CType(arrQuinaStr.GetValue(intCont), String)
                dvwAcerto.Rows.Add(CType(intCont + 1, String), CType(arrQuinaInt.GetValue(intCont), String), CType(arrQuinaStr.GetValue(intCont), String))
            End If
        Next
    End Sub
    ''' <summary>Rotina para mostrar os acertos de QUADRA de cada aposta salva</summary>
    Private Sub MostrarAcertosParaQuadra()
        Dim intCont, intCont2 As Integer
        Dim strLinha As String
        Dim strCadeia As String

        If arrQuadra.Count > 0 Then
            For intCont2 = 0 To arrQuadra.Count - 1
                strCadeia = CType(arrQuadra.Item(intCont2), String)
            Next
        Else
            Dim strX As String
            strX = "Sem acerto para Quadra."
        End If

        ' This uses the same pattern with arrQuadraInt and arrQuadraStr. Rows are appended to
        ' dvwAcerto without clearing it, so clearing is left to LimparTxtAcerto.
        For intCont = 0 To arrQuadraInt.Length - 1
            If CInt(arrQuadraInt.GetValue(intCont)) = 0 Then
            Else
                strLinha = CType(intCont + 1, String) + " - " + CType(arrQuadraInt.GetValue(intCont), String) + " * " + CType(arrQuadraStr.GetValue(intCont), String)
                dvwAcerto.Rows.Add(CType(intCont + 1, String), CType(arrQuadraInt.GetValue(intCont), String), CType(arrQuadraStr.GetValue(intCont), String))
            End If
        Next
    End Sub

    Private Sub lstAcerto_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)

    End Sub
    ''' <summary>
    ''' Rotina chamada pelo botão 'Salvar'. Salva as dezenas de cada jogo com informações adicionais,
    ''' no caminho e arquivo escolhidos
    ''' </summary>
    ''' <remarks>Acrescenta ao primeiro registro as dezenas escolhidas, o total de jogos e os parâmetros do cálculo</remarks>
    Private Sub btnSalvar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        Dim intCont As Integer
        Dim blnJaExisteNomeDoArquivo As Boolean
        Dim strPathFull, strLinha, strBase, strMensagem, strMensagemBar, strParametros As String
        Dim stwParametros, strqAcertos, strspAcertos As String
        Dim intNumDez, intResultado As Integer
        Dim bolNome, blnJaExisteNome, blnComodinoPossivel As Boolean

        ' strBase becomes the header line of the file: "megasena", then the chosen dezenas, "-",
        ' totalJogos, "-" and the parameter code. For example, dezenas 03 17 25 40 51 60, 12
        ' games, Sena with DuasUma give "megasena031725405160-12-102".
        strBase = "megasena"
        strMensagemBar = "Escolha 6 ou mais dezenas e clique -CalcularJogos-." & vbCrLf & _
                        "Após o cálculo, clique -Salvar-." & vbCrLf & _
                        "Serão gravadas as dezenas escolhidas, os jogos calculados e critérios selecionados."


        ' Saving needs both the listed games and arrCard. arrCard matters because
        ' lstJogosCalculados can hold only the "Não foi possível" message lines added by
        ' MostrarSenaFechada.
        If lstJogosCalculados.Items.Count < 1 Or arrCard.Count < 1 Then
            MsgBox(strMensagemBar, MsgBoxStyle.Information, "Para salvar seu jogo...")
            Exit Sub
        End If
        intNumDez = 0
        strLinha = ""
        intNumDez = arrNum.Count
        ' At least six chosen dezenas are required, the same rule given in the message.
        If intNumDez < 6 Then
            MsgBox(strMensagemBar, MsgBoxStyle.Information, "Para salvar seu jogo...")
            Exit Sub
        End If


        ' Items are appended as stored with no separator, so the header is readable only if each
        ' item has a fixed width.
        For intCont = 0 To arrNum.Count - 1
            strBase = strBase & CType(arrNum.Item(intCont), String)
        Next
        strBase = strBase & "-"
        strBase = strBase & CType(totalJogos, String) & "-"

        ' The first two characters mark the game type ("10" for Sena, "01" for Quina) and the
        ' third is 0 to 4 for the selected combination radio. If none is checked, that part is
        ' left out.
        strParametros = ""
        If rdSena.Checked Then
            strParametros = "10"
        ElseIf rdQuina.Checked Then
            strParametros = "01"
        End If

        If rdTodas.Checked Then
            strParametros = strParametros & "0"
        ElseIf rdUmaUma.Checked Then
            strParametros = strParametros & "1"
        ElseIf rdDuasUma.Checked Then
            strParametros = strParametros & "2"
        ElseIf rdUmaDuas.Checked Then
            strParametros = strParametros & "3"
        ElseIf rdDuasDuas.Checked Then
            strParametros = strParametros & "4"
        End If

        strBase = strBase & strParametros

        strPathFull = ""
        blnJaExisteNomeDoArquivo = False
        bolNome = False

        ' The dialog reopens until a name is accepted. Cancel in the dialog leaves the routine
        ' without writing anything.
        Do While bolNome = False
            Dim dlgSaveFile As New SaveFileDialog
            With dlgSaveFile
                .Filter = "Jogos da megasena(*.mse)|*.mse"
                .Title = "Salvar jogo da Megasena"
                .InitialDirectory = strPathApp
                ' OverwritePrompt is off because the loop asks its own confirmation. Answering
                ' Cancel to that prompt reopens the dialog.
                .OverwritePrompt = False
            End With

            If dlgSaveFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                If dlgSaveFile.FileName.Length > 0 Then
                    strPathFull = dlgSaveFile.FileName
                    Dim fiNome As New FileInfo(strPathFull)
                    If fiNome.Exists Then
                        Dim strResp As MsgBoxResult
                        Dim strMessege As String
                        Dim strStyle As MsgBoxStyle
                        Dim strCaption As String
                        strMessege = strPathFull & vbCrLf & " já existe!!!" & vbCrLf & _
                                     "O arquivo será sobreescrito."
                        strStyle = MsgBoxStyle.OkCancel Or MsgBoxStyle.Information
                        strCaption = "O Arquivo já existe..."
                        strResp = MsgBox(strMessege, strStyle, strCaption)
                        If strResp = MsgBoxResult.Ok Then
                            bolNome = True
                        Else
                            bolNome = False
                        End If
                    Else
                        bolNome = True
                    End If
                Else
                    bolNome = False
                End If
            Else
                Exit Sub
            End If
        Loop
        Try
            ' FileMode.Create truncates an existing file, which is why the overwrite confirmation
            ' above comes first.
            Dim fs1 As New FileStream(strPathFull, FileMode.Create, FileAccess.Write)
            ' The nested Try blocks report a failure while opening the stream, creating the writer
            ' or writing, all with the same message. Each one exits before the success message.
            Try
                ' Encoding.Default writes with the system's ANSI code page.
                Dim sw1 As New StreamWriter(fs1, System.Text.Encoding.Default)
                Try
                    ' The header goes on the first line, followed by one line for each arrCard
                    ' entry, in order.
                    sw1.WriteLine(strBase)
                    For intCont = 0 To arrCard.Count - 1
                        strBase = CStr(arrCard.Item(intCont))
                        sw1.WriteLine(strBase)
                    Next
                    sw1.Close()
                Catch ex As Exception
                    MsgBox("ERRO GRAVANDO jogos da Megasena: " + ControlChars.CrLf + _
                           strPathFull + ControlChars.CrLf + ex.Message, MsgBoxStyle.Critical, "ERRO DE GRAVAÇÃO...")
                    Exit Sub
                Finally
                    fs1.Close()
                    sw1.Close()
                End Try
            Catch ex As Exception
                MsgBox("ERRO GRAVANDO jogos da Megasena: " + ControlChars.CrLf + _
                       strPathFull + ControlChars.CrLf + ex.Message, MsgBoxStyle.Critical, "ERRO DE GRAVAÇÃO...")
                Exit Sub
            End Try
        Catch ex As Exception
            MsgBox("ERRO GRAVANDO jogos da Megasena: " + ControlChars.CrLf + _
                    strPathFull + ControlChars.CrLf + ex.Message, MsgBoxStyle.Critical, "ERRO DE GRAVAÇÃO...")
            Exit Sub
        End Try

        ' This message is reached only when every write succeeded.
        MsgBox("Jogos da MegaSena salvos com sucesso!", MsgBoxStyle.Information, "Jogos salvos...")

    End Sub
    '''<summary>Verifica se o nome do arquivo é vàlido e pode ser apagado ou substituido</summary>
    Private Sub dlgSaveFileOk(ByVal sender As Object, _
       ByVal e As CancelEventArgs)
        ' The sender is cast to SaveFileDialog, so this handler expects a dialog's FileOk-style
        ' event.
        Dim saveDialog As SaveFileDialog
        saveDialog = CType(sender, SaveFileDialog)

        ' Only an existing file is accepted. Otherwise setting e.Cancel keeps the dialog open so
        ' the user can pick again.
        If File.Exists(saveDialog.FileName) Then Exit Sub

        MsgBox("Selecione um arquivo com jogos da mega-sena(.mse)!", MsgBoxStyle.OkOnly, "Arquivo inválido...")
        e.Cancel = True


    End Sub
    ''' <summary>Completações determinadas pelos acertos em cada quina</summary>
    Public Function CompletarQuina(ByVal strQuinaRecebida As String) As String
        Dim intCont As Integer
        Dim strQuinaPronta As String
        Dim listaDezenas As ArrayList
        Dim dez1, dez2 As String
        Dim rdNum, ok As Boolean
        Dim intContarTentativas As Integer
        Dim intCont1, intCont2, intCont2a As Integer
        Dim intTotalNum As Integer

        ' The loop makes up to 10 attempts to pick a dezena from arrNum that the quina does not
        ' already contain. arrNum must not be empty, or the index below becomes -1.
        intContarTentativas = 0
        ok = False
        listaDezenas = New ArrayList

        intTotalNum = arrNum.Count

        strQuinaPronta = ""
        Do While ok = False
            intContarTentativas += 1
            Randomize()
            ' Int(n * Rnd() + 1) gives 1 to n, and the index used is that value minus 1. For
            ' example, with n = 10 and Rnd = 0.95, Int(10.5) = 10 picks index 9.
            intCont = CInt(Int((intTotalNum * Rnd()) + 1))
            dez1 = CStr(arrNum.Item(intCont - 1))
            listaDezenas.Clear()
            ' The received string is split into two-character dezenas. Any odd trailing character
            ' is ignored.
            For intCont1 = 0 To strQuinaRecebida.Length - 2 Step 2
                listaDezenas.Add(strQuinaRecebida.Substring(intCont1, 2))
            Next
            ' strQuinaPronta is reset on every comparison, so a match leaves it "" with ok False.
            ' It ends as quina + dez1 only when dez1 differs from every dezena.
            For intCont2 = 0 To listaDezenas.Count - 1
                strQuinaPronta = ""
                If dez1 = CType(listaDezenas.Item(intCont2), String) Then
                    ok = False
                    Exit For
                Else
                    strQuinaPronta = strQuinaRecebida + dez1
                    ok = True
                End If
            Next
            ' After the tenth attempt the loop stops anyway. If that attempt collided, or the
            ' quina was empty, "" is returned, which the caller checks.
            If intContarTentativas >= 10 Then
                ok = True
            End If
        Loop
        CompletarQuina = strQuinaPronta
    End Function
    '''<summary>
    ''' Função que deve comparar duas data-sets de dezenas (duas quinas, por exemplo) e retornar o número de acertos
    ''' </summary>
    Public Function CompararDezenas(ByVal strA As String, ByVal strB As String) As Integer
        Dim strDezA, strDezB As String
        Dim intCont, intCont2 As Integer
        Dim intTotAcertos As Integer
        Dim listA, listB As ArrayList
        intTotAcertos = 0

        listA = New ArrayList
        listB = New ArrayList
        listA.Clear()
        listB.Clear()

        ' An empty input on either side gives 0 hits.
        If strA.Length <= 0 Or strB.Length <= 0 Then Return intTotAcertos

        ' An odd-length strA gives 0 hits.
        If strA.Length Mod 2 = 0 And strA.Length Mod 2 = 0 Then
        Else
            Return intTotAcertos
        End If

        intCont = 0
        ' Both strings are cut into two-character dezenas. The comparison is textual, so "05" and
        ' "5 " do not match.
        For intCont = 0 To strA.Length - 2 Step 2
            strDezA = strA.Substring(intCont, 2)
            listA.Add(strDezA)
        Next

        intCont2 = 0
        For intCont2 = 0 To strB.Length - 2 Step 2
            strDezB = strB.Substring(intCont2, 2)
            listB.Add(strDezB)
        Next
        strDezA = ""
        strDezB = ""
        ' Every pair of equal dezenas is counted, so repeated dezenas count more than once. For
        ' example, "010203040506" against "0304050607" gives 4, and "0505" against "05" gives 2.
        For intCont = 0 To listA.Count - 1
            strDezA = CType(listA(intCont), String)
            For intCont2 = 0 To listB.Count - 1
                strDezB = CType(listB(intCont2), String)
                If strDezB = strDezA Then
                    intTotAcertos = intTotAcertos + 1
                End If
            Next
        Next

        Return intTotAcertos
    End Function
    ''' <summary>Junta a quina B na quina A ficando uma sena</summary>
    ''' <remarks>No lugar de retornar um array, esta função concatena as dezenas em uma string
    ''' que será transformada num array na função 'JogosMegaSena'.</remarks>
    Public Function JoinQuinaToSena(ByVal strQ1 As String, ByVal strQ2 As String) As String
        Dim intCont As Integer
        Dim strDezA, strDezB As String
        Dim strDezAuxA, strDezAuxB As String
        Dim strSena As String

        Dim intCont2 As Integer
        Dim listA, listB As ArrayList
        strSena = ""

        listA = New ArrayList
        listB = New ArrayList
        listA.Clear()
        listB.Clear()

        intCont = 0
        For intCont = 0 To strQ1.Length - 2 Step 2
            strDezAuxA = strQ1.Substring(intCont, 2)
            listA.Add(strDezAuxA)
        Next

        intCont2 = 0
        For intCont2 = 0 To strQ2.Length - 2 Step 2
            strDezAuxB = strQ2.Substring(intCont2, 2)
            listB.Add(strDezAuxB)
        Next
        strDezA = ""
        strDezB = ""
        ' Each dezena of Q1 is appended once. A dezena found in Q2 is also removed from listB, and
        ' one not found is appended when the last listB index is reached. After the last Q1
        ' dezena, the first one left in listB is appended. listB must still hold an item then,
        ' which the only caller guarantees by passing quinas that share exactly four dezenas.
        For intCont = 0 To listA.Count - 1
            strDezA = CType(listA(intCont), String)
            For intCont2 = 0 To listB.Count - 1
                strDezB = CType(listB(intCont2), String)
                If strDezA = strDezB Then
                    strSena = strSena + strDezA
                    listB.RemoveAt(intCont2)
                    Exit For
                Else
                    If intCont2 = listB.Count - 1 Then
                        strSena = strSena + strDezA
                    End If
                End If
            Next
            If intCont = listA.Count - 1 Then
                ' For example, Q1 "0102030405" and Q2 "0102030406" remove 01 to 04 from listB,
                ' append 05 as unmatched, and then append 06, giving "010203040506".
                strSena = strSena + CType(listB.Item(0), String)
            End If
        Next

        Return strSena
    End Function
    ''' <summary>Função que ordena as dezenas de uma string no formato de mega-sena</summary>
    Public Function OrdenarSeisDezenas(ByVal strDezenas As String) As String
        Dim intNum01, intNum02, intNum03, intNum04, intNum05, intNum06 As Integer
        Dim Num1, Num2, Num3, Num4, Num5, Num6 As String
        ' This local arrNum hides the form's arrNum inside this function.
        Dim arrNum As Integer()

        Try
            ' Exactly six two-digit values at offsets 0, 2, 4, 6, 8 and 10 are read. Any
            ' characters past position 12 are dropped.
            intNum01 = Integer.Parse(strDezenas.Substring(0, 2))
            intNum02 = Integer.Parse(strDezenas.Substring(2, 2))
            intNum03 = Integer.Parse(strDezenas.Substring(4, 2))
            intNum04 = Integer.Parse(strDezenas.Substring(6, 2))
            intNum05 = Integer.Parse(strDezenas.Substring(8, 2))
            intNum06 = Integer.Parse(strDezenas.Substring(10, 2))

            arrNum = {intNum01, intNum02, intNum03, intNum04, intNum05, intNum06}
            ' The sort is numeric. For example, "450712330108" sorts to 01 07 08 12 33 45.
            Array.Sort(arrNum)

            ' Format "0#" pads single digits, so 7 becomes "07" and the output is again 12
            ' characters.
            Num1 = Format(CInt(arrNum.GetValue(0)), "0#")
            Num2 = Format(CInt(arrNum.GetValue(1)), "0#")
            Num3 = Format(CInt(arrNum.GetValue(2)), "0#")
            Num4 = Format(CInt(arrNum.GetValue(3)), "0#")
            Num5 = Format(CInt(arrNum.GetValue(4)), "0#")
            Num6 = Format(CInt(arrNum.GetValue(5)), "0#")

            Dim strMegaOut As String
            strMegaOut = Num1 + Num2 + Num3 + Num4 + Num5 + Num6
            Return strMegaOut
        Catch ex As Exception
            ' Input that is too short or not numeric is returned unchanged.
            Return strDezenas
        End Try
    End Function

    Public Sub ThreadBarJoinQuinaToSena()
        ' The progress dialog is created and shown on the background thread, so ShowDialog runs
        ' its message loop there and blocks only that thread. The bar runs from 0 to 200 in steps
        ' of 1.
        Dim frmBar As New frmBarJoin
        frmBar.pB.Maximum = 200
        frmBar.pB.Minimum = 0
        frmBar.pB.Step = 1
        frmBar.ShowDialog()
    End Sub

    Private Sub btnSoQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TransformarQuinaEmSenaFast()
    End Sub

    Private Sub TransformarQuinaEmSenaFast()
        Dim arrCardQ As New ArrayList
        Dim arrNumQ As New ArrayList
        Dim strMegaOut As String
        Dim strSena As String
        Dim intCont As Integer
        Dim strMegaDez As String
        Dim strSenaAux As String

        arrCardQ.Clear()
        ' arrCardQ is a copy of arrCard, so the RemoveAt calls below leave the calculated games in
        ' arrCard.
        arrCardQ.AddRange(arrCard)
        arrNumQ.Clear()
        ' arrJoinSena receives the senas built here and is also read by ExisteDezenasEmArray.
        arrJoinSena.Clear()

        Dim bolPrimeiraQuina As Boolean = False
        Dim blnJoinQ As Boolean = False
        Dim limiteDeCard As Object
        Dim intNumQ As Integer
        Dim dezaux As String
        Dim strSenaQ1, strSenaQ2 As String
        Dim strPriQuina As String

        If arrCardQ.Count <= 0 Then
            Exit Sub
        Else
            limiteDeCard = arrCardQ.Count - 1
        End If
        ' The progress thread starts before the loop, and fimBar is reset so a cancel from an
        ' earlier run does not stop this one.
        barThreadJoin = New System.Threading.Thread(AddressOf ThreadBarJoinQuinaToSena)
        barThreadJoin.Name = "ThreadBarJ"
        fimBar = False
        barThreadJoin.Start()

        ' Each pass takes card 0 and compares it with at most the next five cards, indexes 1 to 5.
        Do While bolPrimeiraQuina = False
            strPriQuina = CStr(arrCardQ.Item(0))

            If arrCardQ.Count = 1 Then
                blnJoinQ = True
                bolPrimeiraQuina = True
            Else
                intNumQ = 0
                intNumQ = arrCardQ.Count
                If intNumQ < 6 Then
                Else
                    intNumQ = 6
                End If


                For intCont = 1 To intNumQ - 1
                    strSenaQ2 = CStr(arrCardQ.Item(intCont))
                    ' The first card sharing exactly four dezenas with card 0 is merged with it
                    ' into a sorted sena, and the search stops. Identical quinas, returning 5, are
                    ' not merged.
                    Select Case CompararDezenas(strPriQuina, strSenaQ2)
                        Case 0
                            blnJoinQ = True
                        Case 1
                            blnJoinQ = True
                        Case 2
                            blnJoinQ = True
                        Case 3
                            blnJoinQ = True
                        Case 5
                            blnJoinQ = True

                        Case 4
                            ' For example, with cards "0102030405", "0607080910" and "0102030406",
                            ' card 2 shares four dezenas, giving "010203040506". Only "0607080910"
                            ' is left, and the next pass completes it alone.
                            strSenaQ1 = JoinQuinaToSena(strPriQuina, strSenaQ2)
                            strSena = OrdenarSeisDezenas(strSenaQ1)
                            arrJoinSena.Add(strSena)
                            ' The higher index is removed first so that index 0 still refers to
                            ' the first card. Removing 0 first would shift the partner to intCont
                            ' - 1.
                            arrCardQ.RemoveAt(intCont)
                            arrCardQ.RemoveAt(0)
                            blnJoinQ = False
                            Exit For
                    End Select
                Next
            End If

            ' Card 0 is completed alone with a random chosen dezena when it is the only card, or
            ' when a compared card shared 0 to 3 or 5 dezenas and no join followed.
            If blnJoinQ = True Then
                blnJoinQ = False
                strSenaAux = CompletarQuina(strPriQuina)
                If strSenaAux <> "" Then
                    strMegaOut = OrdenarSeisDezenas(strSenaAux)
                    arrJoinSena.Add(strMegaOut)
                End If
                arrCardQ.RemoveAt(0)
            End If

            ' The loop ends once every card has been consumed.
            If arrCardQ.Count = 0 Then
                Exit Do
            End If
            ' The cancel flag is checked once per pass. On cancel the routine leaves with
            ' arrJoinSena partly filled.
            If fimBar Then
                barThreadJoin.Abort()
                Exit Sub
            End If

        Loop


        For intCont = 0 To arrJoinSena.Count - 1
            strMegaOut = CStr(arrJoinSena.Item(intCont))
            strSena = strMegaOut.Substring(0, 2) + " - "
            strSena = strSena + strMegaOut.Substring(2, 2) + " - "
            strSena = strSena + strMegaOut.Substring(4, 2) + " - "
            strSena = strSena + strMegaOut.Substring(6, 2) + " - "
            strSena = strSena + strMegaOut.Substring(8, 2) + " - "
            strSena = strSena + strMegaOut.Substring(10, 2)
        Next

        For intCont = 0 To arrNumQ.Count - 1
            strMegaDez = CStr(arrNumQ(intCont))
            dezaux = strMegaDez.Substring(0, 2) + " - "
            dezaux = dezaux + strMegaDez.Substring(2, 2) + " - "
            dezaux = dezaux + strMegaDez.Substring(4, 2) + " - "
            dezaux = dezaux + strMegaDez.Substring(6, 2) + " - "
            dezaux = dezaux + strMegaDez.Substring(8, 2)
        Next

        ' The progress thread is ended once all cards have been processed.
        barThreadJoin.Abort()
    End Sub
    ''' <summary>
    ''' Função usada para conferir se existe um jogo já calculado.
    ''' </summary>
    ''' <param name="dezenas">String de dezenas a serem comparadas com as dezenas de cada jogo no array----- arrJoinSena</param>
    ''' <returns>Retorna True se o jogo (dezenas) já foi calculado. Senão, retorna False, para entrar no cálculo do jogo</returns>
    Private Function ExisteDezenasEmArray(ByVal dezenas As String) As Boolean
        Dim strDez As String
        Dim intCont As Integer

        ' With no senas built yet, nothing can match.
        If arrJoinSena.Count < 1 Then
            Return False
        End If
        For intCont = 0 To arrJoinSena.Count - 1
            strDez = CStr(arrJoinSena.Item(intCont))
            ' Visual Basic Case branches do not fall through, so counts 0 to 5 do nothing and only
            ' a full six-dezena match returns True.
            Select Case CompararDezenas(dezenas, strDez)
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
    End Function

    Public Sub MostrarQuinaFechada()
        ' The progress thread is started, with fimBar reset, before the frmQuinaFechada form is
        ' shown modally.
        barThread = New System.Threading.Thread(AddressOf ThreadBarCalcularJogos)
        barThread.Name = "ThreadBar"
        fimBar = False
        barThread.Start()

        Dim frmQuinaFechada As New frmQuinaFechada
        frmQuinaFechada.ShowDialog()

    End Sub
    '*****************************************************************************************************************************************************

    ''' <summary>
    ''' Fills dgvResultado with draws intSeqInicial through intSeqFinal, both 1-based and inclusive.
    ''' </summary>
    Private Sub MostrarResultados()
        Dim intI, intJ As Integer
        Dim arrDezenas() As Integer
        Dim strLinha, strData, strDezenas, strSorteio, strChar As String
        ' With no lines loaded, both bounds are reset to 0 and no rows are added.
        If arrResultado.Length <= 0 Then
            intSeqFinal = 0
            intSeqInicial = 0
        Else
            ' Draw N is read from line N - 1, so the file lines are used in draw order starting at
            ' draw 1.
            For intI = intSeqInicial - 1 To intSeqFinal - 1
                strLinha = CStr(arrResultado.GetValue(intI))
                strSorteio = ""
                ' Up to four characters of the draw number are read, and a space ends the number
                ' early. intJ is left at the position of that space, or at 4 when all four
                ' characters are digits.
                For intJ = 0 To 3
                    strChar = Trim(strLinha.Substring(intJ, 1))
                    If strChar = "" Then
                        Exit For
                    End If
                    strSorteio &= strChar
                Next intJ
                ' The dezenas start one character after the number and span 18 characters: six
                ' two-digit values, each followed by one separator, at offsets 0, 3, 6, 9, 12 and
                ' 15. For example, "12 04 23 15 41 05 55 ..." gives intJ = 2, so the dezenas start
                ' at 3 and the date at 21.
                strDezenas = strLinha.Substring(intJ + 1, 18)
                arrDezenas = New Integer() {Integer.Parse(strDezenas.Substring(0, 2)), Integer.Parse(strDezenas.Substring(3, 2)), Integer.Parse(strDezenas.Substring(6, 2)), Integer.Parse(strDezenas.Substring(9, 2)), Integer.Parse(strDezenas.Substring(12, 2)), Integer.Parse(strDezenas.Substring(15, 2))}
                Array.Sort(arrDezenas)
                ' The sorted dezenas are rejoined as two-digit text separated by single spaces,
                ' for example "04 05 15 23 41 55".
                strDezenas = String.Join(" ", Array.ConvertAll(arrDezenas, Function(d) Format(d, "0#")))
                strData = strLinha.Substring(intJ + 19, 10)
                dgvResultado.Rows.Add(strSorteio, strData, strDezenas)
            Next intI
            ' lblRes shows the last draw number in the displayed range.
            lblRes.Text = CStr(intSeqFinal)
        End If
    End Sub

    'Sub que mostra todas as Mega-Senas geradas na ListBox (LstJogosCalculados).
    Public Sub MostrarSenaFechada()
        barThread = New System.Threading.Thread(AddressOf ThreadBarCalcularJogos)
        barThread.Name = "ThreadBar"
        fimBar = False
        barThread.Start()

        ' Each 12-character arrCard entry is shown as "aa - bb - cc - dd - ee - ff".
        For i As Integer = 0 To arrCard.Count - 1
            ' The cancel flag is checked before each entry. On cancel the form is reset by
            ' LimparFrameMega and nothing further is listed.
            If fimBar = True Then
                barThread.Abort()
                LimparFrameMega()
                MsgBox("Operação -Calculando Jogos- foi cancelada...")
                Exit Sub
            End If
            Dim strX As String = arrCard.Item(i)
            Me.lstJogosCalculados.Items.Add(strX.Substring(0, 2) & " - " & strX.Substring(2, 2) & " - " & strX.Substring(4, 2) & " - " & strX.Substring(6, 2) & " - " & strX.Substring(8, 2) & " - " & strX.Substring(10, 2))
            ' totalJogos follows the list count and is written into the header by btnSalvar_Click.
            totalJogos = lstJogosCalculados.Items.Count
        Next

        ' When no games were produced, three explanatory lines are listed instead. btnSalvar_Click
        ' refuses to save these because arrCard is empty.
        If totalJogos <= 0 Then
            Me.lstJogosCalculados.Items.Add("Não foi possível criar jogos")
            Me.lstJogosCalculados.Items.Add("para as Dezenas selecionadas")
            Me.lstJogosCalculados.Items.Add("e o Critério escolhido.")
        End If

        barThread.Abort()
        Cursor.Current = Cursors.Default
        ' lblTotal shows the arrCard count, which can differ from the list count when the
        ' explanatory lines are shown.
        Me.lblTotal.Text = CStr(arrCard.Count)
    End Sub

    Private Sub frmMega_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    Private Sub btnAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAjuda.Click
        ' The help form is shown modelessly through its default instance.
        frmAjuda.Show()
    End Sub

End Class

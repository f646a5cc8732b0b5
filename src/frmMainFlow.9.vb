' Handles part of the main form's work with lottery games stored as strings of two-digit numbers:
' sorting a game's numbers, dropping duplicates, filtering and completing games, sizing the two
' result grids, and menu and toolbar actions for saving, opening and refreshing results. Games
' flow from the calculated-games list box or a .qna file into the shared lists arrCard,
' arrCardCopy and arrJogoLido. Opening a file swaps arrCard out and back around a modal dialog, so
' its contents are the same before and after. An external results program is either started or, if
' already running, its window is restored through ShowWindow.
Imports System.Collections.Generic
Imports QuinaMax.ModuleQuina
Imports System.IO


Partial Public Class frmMainFlow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True after the results program is started and to False when starting it fails; it is
    ''' left unchanged when an existing window is only restored.
    ''' </summary>
    Public processoResultado As Boolean

    ''' <summary>
    ''' Used as the comparer that sorts removal positions into descending order; boxed Integers are
    ''' compared by value.
    ''' </summary>
    Public Class myReverserClass
        Implements IComparer
        ' Calls CaseInsensitiveComparer.Compare with the parameters reversed.

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Return New CaseInsensitiveComparer().Compare(y, x)
        End Function
    End Class
    
    ''' <summary>
    ''' Expects a string of exactly six two-digit numbers (12 characters) and returns them sorted
    ''' ascending with zero padding, e.g. "251003450112" becomes 1,3,10,12,25,45 and returns
    ''' "010310122545". A shorter string makes Substring throw, and non-digit pairs make
    ''' Integer.Parse throw.
    ''' </summary>
    Function Ordenar6Dezenas(ByVal strDezForaOrdem As String) As String
        ' Função para organizar as dezenas quando completando um jogo de soma grande em jogos de 5 para 6 dezenas, por exemplo
        Dim strOrdenada As String = String.Empty
        Dim dez1 As Integer = Integer.Parse(strDezForaOrdem.Substring(0, 2))
        Dim dez2 As Integer = Integer.Parse(strDezForaOrdem.Substring(2, 2))
        Dim dez3 As Integer = Integer.Parse(strDezForaOrdem.Substring(4, 2))
        Dim dez4 As Integer = Integer.Parse(strDezForaOrdem.Substring(6, 2))
        Dim dez5 As Integer = Integer.Parse(strDezForaOrdem.Substring(8, 2))
        Dim dez6 As Integer = Integer.Parse(strDezForaOrdem.Substring(10, 2))
        Dim arrOrdenador(5) As Integer
        arrOrdenador(0) = dez1
        arrOrdenador(1) = dez2
        arrOrdenador(2) = dez3
        arrOrdenador(3) = dez4
        arrOrdenador(4) = dez5
        arrOrdenador(5) = dez6
        ' Sorting the parsed integers orders them by value, so "09" comes before "10".
        Array.Sort(arrOrdenador)
        ' The "0#" format restores the leading zero lost by parsing, keeping each number two
        ' characters wide.
        Dim strDezOrd1 As String = Format(CInt(arrOrdenador.GetValue(0)), "0#")
        Dim strDezOrd2 As String = Format(CInt(arrOrdenador.GetValue(1)), "0#")
        Dim strDezOrd3 As String = Format(CInt(arrOrdenador.GetValue(2)), "0#")
        Dim strDezOrd4 As String = Format(CInt(arrOrdenador.GetValue(3)), "0#")
        Dim strDezOrd5 As String = Format(CInt(arrOrdenador.GetValue(4)), "0#")
        Dim strDezOrd6 As String = Format(CInt(arrOrdenador.GetValue(5)), "0#")
        strOrdenada = strDezOrd1 + strDezOrd2 + strDezOrd3 + strDezOrd4 + strDezOrd5 + strDezOrd6
        Return strOrdenada
    End Function

    Private Sub rdAquadra_CheckedChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdAquadra.CheckedChanged
        ' The text is cleared even when the list is empty and the method returns early.
        LimparTxtAcerto()
        If lstJogosCalculados.Items.Count <= 0 Then
            Exit Sub
        Else
            ' cliqueRd is True only for the duration of the call, so code that reads it can tell
            ' that this call came from the radio-button click.
            cliqueRd = True
            MostrarAcertosParaQuadra()
            cliqueRd = False
        End If
    End Sub

    ''' <summary>
    ''' Returns the distinct entries in order of first appearance, compared as strings. The input
    ''' must hold at least one element because Item(0) is read unconditionally. Example:
    ''' {"01","05","01","07"} gives {"01","05","07"}.
    ''' </summary>
    Private Function DescartarElementosIguaisEntreSi(ByVal arrOriginal As ArrayList) As ArrayList
        Dim arrResultado As New ArrayList

        arrResultado.Add(arrOriginal.Item(0))

        For i As Integer = 1 To arrOriginal.Count - 1
            Dim novo As Boolean
            novo = False
            Dim str1 As String = Convert.ToString(arrOriginal(i))
            For j As Integer = 0 To arrResultado.Count - 1
                Dim str2 As String
                str2 = Convert.ToString(arrResultado(j))
                ' Once a match is found the flag is set and the scan stops; only entries with no
                ' match are appended.
                If str2 = str1 Then
                    novo = True
                    Exit For
                End If
            Next
            If Not novo Then
                arrResultado.Add(str1)
            End If
        Next
        Return arrResultado
    End Function

    ''' <summary>
    ''' Removes from arrNotJoin every game for which GetUmaDezenaDiferente returns an empty string
    ''' against at least one game of arrJoin5, and returns the same list object, now modified in
    ''' place.
    ''' </summary>
    Private Function DescartarElementosIguais_NotJoin_Join5(ByVal arrNotJoin As ArrayList, ByVal arrJoin5 As ArrayList) As ArrayList
        Dim arrPosicoesDeletar As New ArrayList(), strJoin5, dezJoin5, dezNot, novaDez, stringTotal As String
        Dim tamanho, adicionar As Integer
        Dim myReverser As New myReverserClass
        For i As Integer = 0 To arrJoin5.Count - 1
            strJoin5 = arrJoin5(i).ToString
            tamanho = strJoin5.Length
            stringTotal = String.Empty
            ' Splits the game into two-character pairs joined by "-", e.g. "0512233344" becomes
            ' "05-12-23-33-44", with no dash after the last pair.
            For d As Integer = 0 To tamanho - 2 Step 2
                If d = tamanho - 2 Then
                    stringTotal += strJoin5.Substring(d, 2)
                Else : stringTotal += strJoin5.Substring(d, 2) + "-"
                End If
            Next
            For j As Integer = 0 To arrNotJoin.Count - 1
                dezNot = arrNotJoin(j).ToString
                novaDez = GetUmaDezenaDiferente(stringTotal, dezNot)
                ' An empty result marks position j; the Contains check stops a position matched by
                ' several games from being removed twice.
                If novaDez.Length = 0 AndAlso Not arrPosicoesDeletar.Contains(j) Then
                    arrPosicoesDeletar.Add(j)
                Else
                End If
            Next
        Next
        ' Each position is listed once, however many games match it, and sorted in descending
        ' order so that each RemoveAt leaves the lower positions still to be removed unshifted.
        arrPosicoesDeletar.Sort(myReverser)
        For i As Integer = 0 To arrPosicoesDeletar.Count - 1
            adicionar = Convert.ToInt32(arrPosicoesDeletar(i))
            arrNotJoin.RemoveAt(adicionar)
        Next
        Return arrNotJoin
    End Function

    ''' <summary>
    ''' Same filtering as the five-number version, applied to the arrJoin6 games; arrNotJoin is
    ''' changed in place and also returned.
    ''' </summary>
    Private Function DescartarElementosIguais_NotJoin_Join6(ByVal arrNotJoin As ArrayList, ByVal arrJoin6 As ArrayList) As ArrayList
        Dim arrPosicoesDeletar As New ArrayList(), strJoin6, dezJoin6, dezNot, novaDez, stringTotal As String
        Dim tamanho, adicionar As Integer
        Dim myReverser As New myReverserClass
        For i As Integer = 0 To arrJoin6.Count - 1
            strJoin6 = arrJoin6(i).ToString
            tamanho = strJoin6.Length
            stringTotal = String.Empty
            For d As Integer = 0 To tamanho - 2 Step 2
                If d = tamanho - 2 Then
                    stringTotal += strJoin6.Substring(d, 2)
                Else : stringTotal += strJoin6.Substring(d, 2) + "-"
                End If
            Next
            For j As Integer = 0 To arrNotJoin.Count - 1
                dezNot = arrNotJoin(j).ToString
                novaDez = GetUmaDezenaDiferente(stringTotal, dezNot)
                If novaDez.Length = 0 AndAlso Not arrPosicoesDeletar.Contains(j) Then
                    arrPosicoesDeletar.Add(j)
                Else
                End If
            Next
        Next
        ' Descending order lets each RemoveAt run without shifting the positions still waiting to
        ' be removed.
        arrPosicoesDeletar.Sort(myReverser)
        For i As Integer = 0 To arrPosicoesDeletar.Count - 1
            adicionar = Convert.ToInt32(arrPosicoesDeletar(i))
            arrNotJoin.RemoveAt(adicionar)
        Next
        Return arrNotJoin
    End Function

    ''' <summary>
    ''' Turns each game into a five-number game by appending the first arrNum entry it does not
    ''' already contain and re-sorting with Ordenar5Dezenas. Only one completed game is produced per
    ''' input, and an input that already contains every arrNum entry produces nothing, so the result
    ''' can be shorter than the input.
    ''' </summary>
    Private Function CompletarDezenas4_to_5(ByVal arrNotJoin As ArrayList) As ArrayList
        Dim arrLista As New ArrayList, dezena, strJogoLido, strDez2 As String, continuar As Boolean
        For i = 0 To arrNotJoin.Count - 1
            strJogoLido = arrNotJoin(i).ToString
            For k As Integer = 0 To arrNum.Count - 1
                dezena = arrNum(k).ToString
                ' Compares the candidate with each two-character pair of the game, so arrNum
                ' entries must be two-character strings such as "07" to ever match.
                For j As Integer = 0 To strJogoLido.Length - 2 Step 2
                    strDez2 = strJogoLido.Substring(j, 2)
                    If strDez2 = dezena Then
                        continuar = True
                        Exit For
                    Else : continuar = False
                    End If
                Next
                ' Example: for game "01020304" with arrNum starting "01","05", "01" is found and
                ' skipped, while "05" is appended, giving "0102030405".
                If continuar = False Then
                    strJogoLido = strJogoLido + dezena
                    strJogoLido = Ordenar5Dezenas(strJogoLido)
                    arrLista.Add(strJogoLido)
                    Exit For
                End If
            Next
        Next
        Return arrLista
    End Function

    ''' <summary>
    ''' Same completion as the four-to-five version, producing six-number games sorted by
    ''' Ordenar6Dezenas.
    ''' </summary>
    Private Function CompletarDezenas5_to_6(ByVal arrNotJoin As ArrayList) As ArrayList
        Dim arrLista As New ArrayList, dezena, strJogoLido, strDez2 As String, continuar As Boolean
        For i = 0 To arrNotJoin.Count - 1
            strJogoLido = arrNotJoin(i).ToString
            For k As Integer = 0 To arrNum.Count - 1
                dezena = arrNum(k).ToString
                For j As Integer = 0 To strJogoLido.Length - 2 Step 2
                    strDez2 = strJogoLido.Substring(j, 2)
                    If strDez2 = dezena Then
                        continuar = True
                        Exit For
                    Else : continuar = False
                    End If
                Next
                If continuar = False Then
                    strJogoLido = strJogoLido + dezena
                    strJogoLido = Ordenar6Dezenas(strJogoLido)
                    arrLista.Add(strJogoLido)
                    Exit For
                End If
            Next
        Next
        Return arrLista
    End Function

    ''' <summary>
    ''' Fits the grid to its panel with a 10-pixel margin on each side. The column fractions add up
    ''' to 0.9 of the grid width; for a 520-pixel panel the grid is 500 wide and the columns are 50,
    ''' 100, 150, 75 and 75.
    ''' </summary>
    Private Sub RedimGridResultado()
        With dgvResultado
            .ColumnCount = 5
            .Width = pnlResultado.Width - 20
            .Left = 10
            ' The height fills the panel from the grid's current top, leaving 3 pixels at the
            ' bottom.
            .Height = pnlResultado.Height - dgvResultado.Top - 3
            .Columns(0).Width = 0.1 * .Width
            .Columns(1).Width = 0.2 * .Width
            .Columns(2).Width = 0.3 * .Width
            .Columns(3).Width = 0.15 * .Width
            .Columns(4).Width = 0.15 * .Width
        End With
    End Sub

    ''' <summary>
    ''' Same fitting for the hits grid: three columns at 20%, 20% and 50% of the grid width.
    ''' </summary>
    Private Sub RedimGridAcerto()
        With dvwAcerto
            .ColumnCount = 3
            .Width = pnlComparar.Width - 20
            .Left = 10
            .Height = pnlComparar.Height - dvwAcerto.Top - 3
            .Columns(0).Width = 0.2 * .Width
            .Columns(1).Width = 0.2 * .Width
            .Columns(2).Width = 0.5 * .Width
        End With
    End Sub

    Private Sub mnuAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAtualizar.Click
        ' Runs the toolbar button's handler, so the menu and the toolbar share one code path.
        tstAtualizar.PerformClick()
    End Sub

    Private Sub tstAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstAtualizar.Click

        Dim caminhoPrincipal As String = Application.StartupPath
        caminhoPrincipal &= "\resultados.exe"
        Process1.StartInfo.FileName = caminhoPrincipal
        ' If any process named "resultados" is running, the first one's window is restored and the
        ' method returns without starting another.
        Dim arrPs() As Process = Process.GetProcessesByName("resultados")
        Dim idp As Integer
        Dim hwnd As IntPtr
        For Each p As Process In arrPs
            idp = p.Id
            hwnd = Process.GetProcessById(idp).MainWindowHandle
            ShowWindow(hwnd, SW.Restore)
            Exit Sub
        Next
        Try
            ' Starting fails with an exception when the executable cannot be launched from the
            ' startup folder, and the message box then reports it.
            Process1.Start()
            processoResultado = True
        Catch ex As Exception
            MsgBox("Aplicativo -Resultados.exe- ausente da pasta de instalação do ApostaMax." & vbCrLf & ex.Message, MsgBoxStyle.Information, "Erro...")
            processoResultado = False
        End Try
    End Sub

    ''' <summary>
    ''' Each step runs only if the previous one returns True; on a failed read or organise step the
    ''' grid keeps its old rows.
    ''' </summary>
    Public Sub UpdateDGVresultado()
        Dim resLeitura, resOrganizar As Boolean
        resLeitura = LerArquivoResultados()
        If resLeitura = False Then Exit Sub
        resOrganizar = OrganizarResultados()
        If resOrganizar = False Then Exit Sub
        ObterSeqInicialFinalNew()
        dgvResultado.Rows.Clear()
        MostrarResultados()
    End Sub

    ''' <summary>
    ''' At least one game must be selected. The "Meus Jogos" folder under the startup path is
    ''' created if missing, and the file name comes from CriarNomeQuinaSave with ".qna" appended.
    ''' </summary>
    Private Sub tstSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstSalvar.Click, mnuSalvarJogo.Click
        Dim jogosSelecionados As Integer = lstJogosCalculados.SelectedItems.Count
        If jogosSelecionados <= 0 Then
            MsgBox("Selecione em -Jogos Calculados- os jogos que quer salvar.", MsgBoxStyle.Information, "Selecionar jogos...")
            Exit Sub
        End If
        Dim caminho As String = Application.StartupPath
        Try
            If My.Computer.FileSystem.DirectoryExists(caminho & "\Meus Jogos") Then
            Else
                Try
                    My.Computer.FileSystem.CreateDirectory(caminho & "\Meus Jogos")
                Catch exc As Exception
                    MsgBox("Impossível criar diretório para salvar jogos." & vbCrLf & "O sistema retornou: " & exc.Message, MsgBoxStyle.Information, "Criar pasta...")
                    Exit Sub
                End Try
            End If
        Catch ex1 As Exception
            MsgBox("Pasta sem acesso." & "O sistema retornou: " & ex1.Message, MsgBoxStyle.Information, "Sem acesso...")
            Exit Sub
        End Try
        Dim nomeArquivo As String = CriarNomeQuinaSave("quinas")
        nomeArquivo &= ".qna"
        Dim caminhoCompletoSave As String
        Dim answer As Boolean
        caminhoCompletoSave = Application.StartupPath & "\Meus Jogos\" & nomeArquivo
        ' The whole list box is passed to GravarJogos, and the success message appears only when
        ' it returns True.
        answer = GravarJogos(caminhoCompletoSave, lstJogosCalculados)
        If answer = True Then
            MsgBox("Jogos gravados com sucesso!" & vbCrLf & "Nome do arquivo:" & vbCrLf & caminhoCompletoSave, MsgBoxStyle.Information, "Gravar jogos...")
        End If
    End Sub

    ''' <summary>
    ''' Selects or deselects every row so the list's selection matches the checkbox.
    ''' </summary>
    Private Sub chkTudo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTudo.CheckedChanged
        If chkTudo.Checked = True Then
            Dim count As Integer = lstJogosCalculados.Items.Count()
            For i As Integer = 0 To count - 1
                lstJogosCalculados.SetSelected(i, True)
            Next
        Else
            Dim count As Integer = lstJogosCalculados.Items.Count()
            For i As Integer = 0 To count - 1
                lstJogosCalculados.SetSelected(i, False)
            Next
        End If
    End Sub


    ''' <summary>
    ''' Asks for a .qna file until an existing one is picked, or returns when the dialog is
    ''' cancelled. It then loads the file's lines into arrCard only while frmJogoLido is shown
    ''' modally, and afterwards restores the previous arrCard contents from arrCardCopy.
    ''' </summary>
    Private Sub mnuAbrirJogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbrirJogo.Click, tstAbrirJogo.Click, tstAbrir.Click
        ''' Por padrão, o programa abre na pasta "Meus Jogos" do diretório de instalação
        Dim caminho As String = Application.StartupPath
        caminho &= "\Meus Jogos"
        Dim arquivo As String = String.Empty, dlgRes As DialogResult
        Dim nomeArquivo As String = String.Empty, sucessoAbrir As Boolean = False, ext As String, _
        flagCarga As Boolean = False
        Do While (flagCarga = False)
            Dim diag As New OpenFileDialog
            With diag
                .Filter = "Arquivos da quina(*.qna)|*.qna"
                .Title = "Abrir jogo da quina..."
                .InitialDirectory = caminho
                ' CheckFileExists is off, so a missing file is caught by the File.Exists check
                ' below and the dialog is shown again.
                .CheckFileExists = False
                dlgRes = diag.ShowDialog()
                If dlgRes = Windows.Forms.DialogResult.OK Then
                    If diag.FileName.Length > 0 Then
                        arquivo = diag.FileName
                        If File.Exists(arquivo) = False Then
                            MsgBox("Arquivo não existe!!!", MsgBoxStyle.Critical, "Arquivo inválido...")
                            flagCarga = False
                        Else
                            ext = diag.FileName.Substring(diag.FileName.Length - 3)
                            If ext = "qna" Then
                                flagCarga = True
                                Exit Do
                            Else
                                flagCarga = True
                                Exit Do
                            End If
                        End If
                    Else
                        flagCarga = False
                    End If
                Else
                    flagCarga = True
                    Exit Sub
                End If
            End With
        Loop
        Try
            ' Any exception while clearing is ignored; the array is replaced by the file's lines
            ' on the next step anyway.
            Array.Clear(arrJogoLido, 0, arrJogoLido.Count)
        Catch ex As Exception

        End Try
        arrJogoLido = File.ReadAllLines(arquivo)
        ' arrCard is copied before being cleared so the games it held can be put back after the
        ' dialog closes.
        arrCardCopy.Clear()
        Dim cardCopy As String
        For i = 0 To arrCard.Count - 1
            cardCopy = arrCard(i).ToString
            arrCardCopy.Add(cardCopy)
        Next
        arrCard.Clear()
        Dim strJogo As String, strDever As String
        For i As Integer = 0 To arrJogoLido.Count - 1
            strJogo = arrJogoLido(i).ToString
            strDever = String.Empty
            ' Only 22-character lines are used; the two-digit numbers at offsets 0, 5, 10, 15 and
            ' 20 are joined into a 10-character game, and other lines are skipped.
            If strJogo.Length = 22 Then
                strDever = strJogo.Substring(0, 2)
                strDever += strJogo.Substring(5, 2)
                strDever += strJogo.Substring(10, 2)
                strDever += strJogo.Substring(15, 2)
                strDever += strJogo.Substring(20, 2)
                arrCard.Add(strDever)
            End If
        Next
        frmJogoLido.Text = "Quina * " & arquivo
        ' ShowDialog blocks here, so arrCard holds the file's games for the whole time the dialog
        ' is open.
        frmJogoLido.ShowDialog()
        arrCard.Clear()
        Dim cardCopy2 As String
        For i = 0 To arrCardCopy.Count - 1
            cardCopy2 = arrCardCopy(i).ToString
            arrCard.Add(cardCopy2)
        Next
    End Sub

    ''' <summary>
    ''' Win32 ShowWindow from user32; the SW value passed is the show command, and Restore is the
    ''' one used here.
    ''' </summary>
    Private Declare Function ShowWindow Lib "user32" (ByVal hWnd As IntPtr, ByVal nCmdShow As SW) As Boolean

    ''' <summary>
    ''' Values follow the Win32 show-window command numbers; Max shares the value 11 with
    ''' ForceMinimize.
    ''' </summary>
    Enum SW As Integer
        Hide = 0
        Normal = 1
        ShowMinimized = 2
        ShowMaximized = 3
        ShowNoActivate = 4
        Show = 5
        Minimize = 6
        ShowMinNoActive = 7
        ShowNA = 8
        Restore = 9
        ShowDefault = 10
        ForceMinimize = 11
        Max = 11
    End Enum
End Class

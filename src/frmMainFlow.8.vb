Partial Public Class frmMainFlow
    Inherits System.Windows.Forms.Form

#Region "Correção novo Quthor.dll"

    ''' <summary>
    ''' Writes two lines to quthor.dll in the user's ApplicationData folder. The first is the
    ''' installation number and the second is the click count plus one, each written as the hex code
    ''' of every character. Example: "12" becomes "3132".
    ''' </summary>
    Private Sub AddClique_quthorDll_OLD()
        'Versão de Limitação de Cliques removida.
        '05_12_2008
        Dim fs As IO.FileStream
        Dim strStartupPath As String = System.IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))
        strStartupPath += "\quthor.dll"
        ' FileMode.Create truncates any existing file, so only the two lines written below remain.
        fs = New IO.FileStream(strStartupPath, IO.FileMode.Create, IO.FileAccess.Write)
        Dim r As New IO.StreamWriter(fs)

        Dim intLenStr As Integer
        Dim intAsc As Integer
        Dim i As Integer

        Dim intCountCliqueCalcJogos As Integer

        Dim strNumeroInstalacaoQuthor_Hexadecimal As String = String.Empty
        Dim strCalculoVezes As String = String.Empty

        'Converter as strings para HEXADECIMAL
        'strNumeroInstalacaoQuthor
        'strCliqueCalcularJogos

        intLenStr = Len(strNumeroInstalacaoQuthor)
        For i = 1 To intLenStr
            intAsc = Asc(Mid(strNumeroInstalacaoQuthor, i, 1))
            strNumeroInstalacaoQuthor_Hexadecimal += Hex(intAsc)
        Next i

        'Incrementar a string CalcularJogos
        intCountCliqueCalcJogos = Convert.ToInt32(strCliqueCalcularJogos)

        ' strCliqueCalcularJogos must hold a decimal integer. Convert.ToInt32 runs outside the
        ' Try, so other text throws out of the method.
        intCountCliqueCalcJogos = intCountCliqueCalcJogos + 1
        strCliqueCalcularJogos = Convert.ToString(intCountCliqueCalcJogos)

        'Converter para HEXA
        intLenStr = Len(strCliqueCalcularJogos)
        For i = 1 To intLenStr
            intAsc = Asc(Mid(strCliqueCalcularJogos, i, 1))
            strCalculoVezes += Hex(intAsc)
        Next i

        Try
            r.WriteLine(strNumeroInstalacaoQuthor_Hexadecimal)
            r.WriteLine(strCalculoVezes)
            r.Close()
        Catch exc As Exception
            'Se não foi possível alterar o ficheiro quthor.dll, neste momento: Fica como está.
            'Em caso disso, deve existir um "register.txt" a indicar o Nº de Instalação.
            'Não deve, por isso, terminar o Nº de Instalação deste ficheiro "quthor.dll"
            'Caso a Internet esteja bloqueada (firewall) não passará de Version. 1.65 - Não haverá problemas, neste caso.
            strNumeroInstalacaoQuthor = strNumInstalacaoStandard

            ' If writing fails, only the in-memory values change: the installation number becomes
            ' strNumInstalacaoStandard and the count becomes one above intCliquesPermitidos.
            strCliqueCalcularJogos = Convert.ToString(intCliquesPermitidos + 1)
        Finally
            ' Calling Close a second time on a StreamWriter has no effect. This call releases the
            ' file when a WriteLine throws.
            r.Close()
        End Try

    End Sub

#End Region

#Region "Criar o Backup dos Quinas +5 Acertos"

    Private Sub mnuEntrarSerial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'S E R I A L - ALTERAÇÃO À PROTEÇÃO - DEZEMBRO DE 2008
        frmEntrarSerial.ShowDialog()
    End Sub

    Private Sub dvwAcerto_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dvwAcerto.SelectionChanged
        ' While the grid fills, its first row selects itself before its cells hold values.
        If dvwAcerto.SelectedRows.Count = 0 OrElse dvwAcerto.SelectedRows(0).Cells(2).Value Is Nothing Then Exit Sub
        lstJogosCalculados.ClearSelected()
        SelAcertos_em_LstJogos(CStr(dvwAcerto.SelectedRows(0).Cells(2).Value))
    End Sub

    ''' <summary>
    ''' strDezenas must hold five two-digit numbers, one separator character between them, as in
    ''' the grid's "01 02 03 04 05". Shorter text makes Substring throw ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub SelAcertos_em_LstJogos(ByVal strDezenas As String)

        Dim strDezZero As String
        Dim strDezUm As String
        Dim strDezDois As String
        Dim strDezTres As String
        Dim strDezQuatro As String

        strDezZero = strDezenas.Substring(0, 2)
        strDezUm = strDezenas.Substring(3, 2)
        strDezDois = strDezenas.Substring(6, 2)
        strDezTres = strDezenas.Substring(9, 2)
        strDezQuatro = strDezenas.Substring(12, 2)

        'Encontrar a dezena nos jogos calculados
        Call MatchDezenas_em_JogosCalculados(strDezZero, strDezUm, strDezDois, strDezTres, strDezQuatro)

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Counts how many of the five given numbers appear in each game of arrCard. It then selects the
    ''' matching rows in lstJogosCalculados by the same index, so the list must have been filled
    ''' from arrCard in the same order. rdAterno selects games with 3 or more hits, rdAquadra 4 or
    ''' more, and rdAQuina exactly 5.
    ''' </summary>
    Public Sub MatchDezenas_em_JogosCalculados(ByVal dezZero As String, ByVal dezUm As String, ByVal dezDois As String, ByVal dezTres As String, ByVal dezQuatro As String)

        Dim L_0_6 As New ArrayList '==5
        Dim L_0_6_2 As New ArrayList '>=4
        Dim L_0_6_3 As New ArrayList '>=3

        Dim i As Integer
        Dim strJogo As String
        Dim intIndexOf As Integer
        Dim strJogoPreparado As String
        Dim j As Integer
        Dim arrAcerto() As Integer
        Dim k As Integer
        Dim intDezena As Integer

        'Determinar se a Escolha possui Nº de Dezenas >=4 - Escolhida para Maior Acerto.
        'Criar um Array Index de todos os Números de Card com aquela Escolha
        'Voltar a fazer MATCH com as dezenas do Card Indexados e obter o Nº de MATCHES
        'Se >=4 e Coincidir colocar no Array
        'Fazer o mesmo para a Aquadra
        'Fazer o mesmo para a Quina
        'Colocar na Lista de Jogos o index marcado

        'Nunca esquecer que o Card vai ter dezenas repetidas a 1
        'Por isso eliminá-las para vertificar o Nº de Matches!

        For i = 0 To arrCard.Count - 1

            strJogo = CStr(arrCard(i))
            intMatch = 0

            'Verificar que o jogo é uma Quadra, Quina ou Superior (Sena)
            If strJogo.Length >= 10 Then
            Else
                ' A game shorter than 10 characters ends the method here, with no row selected,
                ' even if earlier games matched.
                Exit Sub
            End If

            'Preparar o jogo SEM REPETIÇÔES de dezenas
            strJogoPreparado = String.Empty
            For j = 0 To 8 Step 2
                ' The "-" after each pair keeps a two-digit search from matching across two
                ' numbers. Without it, "1203" would contain "20" even though neither number is 20.
                ' Example result: "0102030405" becomes "01-02-03-04-05-".
                strJogoPreparado += strJogo.Substring(j, 2) & "-"
            Next j

            'A - Fazer o Match com o Cartão de Dezenas escolhido pelo Utilizador
            intIndexOf = InStr(strJogoPreparado, dezZero, CompareMethod.Binary)
            If intIndexOf > 0 Then
                intMatch = intMatch + 1
            End If
            intIndexOf = InStr(strJogoPreparado, dezUm, CompareMethod.Binary)
            If intIndexOf > 0 Then
                intMatch = intMatch + 1
            End If
            intIndexOf = InStr(strJogoPreparado, dezDois, CompareMethod.Binary)
            If intIndexOf > 0 Then
                intMatch = intMatch + 1
            End If
            intIndexOf = InStr(strJogoPreparado, dezTres, CompareMethod.Binary)
            If intIndexOf > 0 Then
                intMatch = intMatch + 1
            End If
            intIndexOf = InStr(strJogoPreparado, dezQuatro, CompareMethod.Binary)
            If intIndexOf > 0 Then
                intMatch = intMatch + 1
            End If

            If intMatch = 5 Then
                L_0_6.Add(i)
            End If

            If intMatch >= 4 Then
                L_0_6_2.Add(i)
            End If

            If intMatch >= 3 Then
                L_0_6_3.Add(i)
            End If
        Next

        If rdAterno.Checked Then
            'Criar um Array com o Index Inicial do Array
            ReDim arrAcerto(L_0_6_3.Count - 1)
            'Copiar o Array Listado para um tipo Integer, neste caso
            L_0_6_3.CopyTo(arrAcerto)

        ElseIf rdAquadra.Checked Then
            ReDim arrAcerto(L_0_6_2.Count - 1)
            L_0_6_2.CopyTo(arrAcerto)

        ElseIf rdAQuina.Checked Then
            ReDim arrAcerto(L_0_6.Count - 1)
            L_0_6.CopyTo(arrAcerto)
        Else
            ' With none of the three radio buttons checked, nothing is selected.
            Exit Sub
        End If

        'Selecionar na Lista de Jogos Calculados os jogos com os acertos escolhidos
        For k = 0 To arrAcerto.Length - 1
            intDezena = arrAcerto(k)
            Me.lstJogosCalculados.SetSelected(intDezena, True)
        Next k

    End Sub

    Private Sub mnuRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MsgBox("Para copiar, restaurar ou obter resultados atualizados da Internet use o menu Resultados, na janela inicial.", MsgBoxStyle.Information, "Resultados...")
    End Sub

    Private Sub mnuCopiar_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MsgBox("Para copiar, restaurar ou obter resultados atualizados da Internet use o menu Resultados, na janela inicial.", MsgBoxStyle.Information, "Resultados...")
    End Sub

    Private Sub mnuSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSair.Click
        'Terminar o Programa
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies QuinaResultado.txt from the startup folder to a file the user chooses. The suggested
    ''' name follows yyyy_MM_dd_quinaresultado.txt inside the backup subfolder.
    ''' </summary>
    Private Sub CopiarResultados()
        'Copiar o ficheiro de Resultados QuinaResultado.txt para a Pasta Backup
        'Obter path do Resultados
        Dim strPath As String = Application.StartupPath
        Dim strPathBackup As String = Application.StartupPath
        Dim strPathYearFile As String = String.Empty
        Dim strPathFileToWrite As String = ""

        'Simples backup do Ficheiro
        If My.Computer.FileSystem.DirectoryExists(strPath & "\backup") = True Then
            'O diretório existe
        Else
            Try
                'Criar o Diretório
                My.Computer.FileSystem.CreateDirectory(strPath & "\backup")
            Catch exc As Exception
                MsgBox("Impossível criar diretório (\backup). Escolha uma pasta." & vbCrLf & "O sistema retornou: " & exc.Message, MsgBoxStyle.Information, "Erro...")
                ' If the backup folder cannot be created, nothing is copied.
                Exit Sub
            End Try
        End If

        'File "Save" DialogBox
        Dim sfd_CopiarResultados As SaveFileDialog

        '*****************************************************************************************************************
        'While Loop para forçar a sobre-escrever ou novo Nome, para NÃO apagar um ficheiro de jogos.
        Dim bolSair As Boolean = False
        Dim bolExiste As Boolean = False

        ' Repeats the dialog until the user picks a new name or confirms the overwrite. Cancel in
        ' the dialog ends without copying.
        While bolExiste = False
            'File "Save" DialogBox
            sfd_CopiarResultados = New SaveFileDialog
            'Set extention Filter
            sfd_CopiarResultados.Filter = "Arquivo de texto(*.txt)|*.txt"
            'Set title and initial directory
            sfd_CopiarResultados.Title = "Copiar o arquivo de resultados: QuinaResultado.txt"
            sfd_CopiarResultados.InitialDirectory = strPath & "\backup"

            'Get today date, day and year parts
            Dim strDayNow As String = Format(Now.Date, "dd")
            Dim strMonNow As String = Format(Now.Date, "MM")
            Dim strYearNow As String = Format(Now.Date, "yyyy")
            Dim strDefaultFileToWrite As String

            'Define strDefaultFileToWrite
            strDefaultFileToWrite = strYearNow & "_" & strMonNow & "_" & strDayNow & "_quinaresultado.txt"

            sfd_CopiarResultados.FileName = strDefaultFileToWrite
            ' Overwriting is confirmed by the MsgBox below. Answering Cancel there reopens the
            ' dialog instead of ending.
            sfd_CopiarResultados.OverwritePrompt = False
            If sfd_CopiarResultados.ShowDialog() = DialogResult.OK Then

                If sfd_CopiarResultados.FileName.Length > 0 Then
                    strPathFileToWrite = sfd_CopiarResultados.FileName
                    'Aqui pode existir ou não o ficheiro: Verificar
                    Dim fiFileNameExists As IO.FileInfo = New IO.FileInfo(strPathFileToWrite)
                    If fiFileNameExists.Exists Then
                        '(Exists = True) Perguntar se sobre-escreve
                        'A mensagem a apresentar será OK ou Cancelar
                        Dim strMessageExists As String = "O arquivo " & strPathFileToWrite & " já existe!!!" & vbCrLf & "Será sobreescrito. Continua??"
                        'Define the style of msgBox
                        Dim stlYesNo As MsgBoxStyle = MsgBoxStyle.OkCancel Or MsgBoxStyle.Information
                        'Atribuir o título à Caixa de Mensagem
                        Dim strMsgCaption As String = "Arquivo já existe..."

                        'Makes popup on user screen
                        Dim intYesNoAnswer As MsgBoxResult = MsgBox(strMessageExists, stlYesNo, CStr(strMsgCaption))
                        'Anser is Yes
                        If intYesNoAnswer = MsgBoxResult.Ok Then
                            'Overwritte the mName
                            bolExiste = True
                        Else
                            'Alterar o MName
                            bolExiste = False
                        End If
                    Else
                        'Caso o Ficheiro não Exista
                        bolExiste = True
                    End If

                Else
                    'Não foi Selecionado ou Escrito um mName de Ficheiro
                    bolExiste = False
                End If
                'Naõ pretendeu Gerar o Ficheiro
            Else
                Exit Sub
            End If
        End While

        '************************************************************
        'Copy file to destination
        Dim folderFolder_Source As String = strPath & "\QuinaResultado.txt"
        ' True is needed because an existing target only gets here after the user confirmed with
        ' OK. If QuinaResultado.txt is missing, CopyFile throws to the caller and no message is
        ' shown.
        My.Computer.FileSystem.CopyFile(folderFolder_Source, strPathFileToWrite, True)
        MsgBox("Arquivo de resultados -QuinaResultados.txt- copiado com sucesso!", MsgBoxStyle.Information, "Resultados copiados...")
        '************************************************************
    End Sub

    Private Sub mnuEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditar.Click

        'Editar as dezenas "Fixadas" Qualquer das 80 Quina

        frmEditar.ShowDialog()

    End Sub

    ''' <summary>
    ''' Clears arrDezFixas first, so a False return leaves it empty. Each fixed number must be 1 to
    ''' 80 and is stored with two digits, for example 7 becomes "07". Text that fails to parse, such
    ''' as "99999999999" which overflows Integer, clears its box and is skipped without a message.
    ''' </summary>
    Private Function VerificarDezenasFixas() As Boolean

        'LIMPAR o Array Global
        arrDezFixas = New String() {}
        lblFixa.Text = ""

        'Criar um Array Local
        Dim arrLocalFixas As New ArrayList

        'Verificar a DezFixa1
        Dim strTxtFixa1 As String = Trim(txtFixa1.Text)
        Dim intFixa1 As Integer
        Dim intFixa2 As Integer
        Dim strFixa2 As String
        Dim i As Integer

        If strTxtFixa1.Length > 0 Then
            'Verificar as dezenas Fixsas selecionadas
            Try
                intFixa1 = Integer.Parse(strTxtFixa1)
                If intFixa1 >= 1 And intFixa1 <= 80 Then
                Else
                    MsgBox("Selecione dezenas fixas entre as 80 da Quina. Corrija, por favor.", MsgBoxStyle.Information, "Dezena inválida...")
                    Return (False)
                End If
                strFixa2 = Format(intFixa1, "0#")
                arrLocalFixas.Add(strFixa2)
            Catch ex As Exception
                txtFixa1.Text = ""
            End Try
        End If

        Dim strTxtFixa2 As String = Trim(txtFixa2.Text)

        If strTxtFixa2.Length > 0 Then
            'Verificar as dezenas Fixsas selecionadas
            Try
                intFixa2 = Integer.Parse(strTxtFixa2)
                If intFixa2 >= 1 And intFixa2 <= 80 Then
                Else
                    MsgBox("Selecione dezenas fixas entre as 80 da Quina. Corrija, por favor.", MsgBoxStyle.Information, "Dezena inválida...")
                    Return (False)
                End If
                strFixa2 = Format(intFixa2, "0#")
                arrLocalFixas.Add(strFixa2)
            Catch ex As Exception
                txtFixa2.Text = ""
            End Try
        End If

        If arrLocalFixas.Count <= 0 Then
            ' With no fixed numbers, this returns True with arrDezFixas empty. numDezFixas is not
            ' updated on this path.
            Return (True)

        ElseIf arrLocalFixas.Count > 1 Then
            Dim j As Integer = 0
            Dim intSair As Integer = 0
            ' There are at most two entries, so only j = 0 compares anything. The passes for j = 1
            ' and j = 2 run an empty inner loop.
            While intSair = 0
                For k As Integer = j + 1 To arrLocalFixas.Count - 1
                    If Convert.ToString(arrLocalFixas(j)) = Convert.ToString(arrLocalFixas(k)) Then
                        'Se dezenas iguais: Visualizar Alerta e Anular o Cálculo
                        MsgBox("Dezenas fixas iguais. Corrija, por favor.", MsgBoxStyle.Information, "Dezenas iguais...")
                        Return (False)
                    End If
                Next
                j = j + 1
                If j = 3 Then intSair = 1
            End While
        End If

        Dim intArrayFixa As Integer = arrLocalFixas.Count
        ' Count is at least 1 here, so the array gets at least one slot.
        ReDim arrDezFixas(intArrayFixa - 1)

        For i = 0 To intArrayFixa - 1
            arrDezFixas.SetValue(Convert.ToString(arrLocalFixas(i)), i)
        Next i

        numDezFixas = arrDezFixas.Count()
        lblFixa.Text = numDezFixas.ToString()
        Return (True)
    End Function

    ''' <summary>
    ''' Sets intFechada from the criterion. rdSem gives 4 minus the number of fixed numbers, so one
    ''' fixed number gives 3. rdQuina gives 4 and rdQuadra gives 3. With no radio button checked,
    ''' intFechada keeps its value. This needs arrDezFixas to be set first, so VerificarDezenasFixas
    ''' must run before it.
    ''' </summary>
    Private Sub ObterIntFechada()

        'Obter a quantidade de dezenas para "Não Fixas"
        If rdSem.Checked = True Then
            'Dezenas já Fixas: Verificar a quantidade de dezenas escolhidas
            Dim intTotalArrayDezFixas As Integer
            intTotalArrayDezFixas = arrDezFixas.Length
            intFechada = 4 - intTotalArrayDezFixas

        ElseIf rdQuina.Checked Then
            intFechada = 4
        ElseIf rdQuadra.Checked Then
            intFechada = 3
        End If
    End Sub

    ''' <summary>
    ''' Appends arrCard to the list without clearing it; the criterion handlers clear it. The
    ''' progress thread runs only while the rows are added.
    ''' </summary>
    Public Sub MostrarLotoFechada()

        'Criar nova thread para a barra de progresso
        barThread = New System.Threading.Thread(AddressOf ThreadBarCalcularJogos)
        barThread.Name = "ThreadBar"
        fimBar = False
        barThread.Start()

        Dim i As Integer
        Dim strJogoPreparado As String
        For i = 0 To arrCard.Count - 1
            strJogoPreparado = CStr(arrCard(i))
            lstJogosCalculados.Items.Add(arrCard(i))
            ' totalJogos is only set inside this loop, so with an empty arrCard it keeps its
            ' earlier value.
            totalJogos = Me.lstJogosCalculados.Items.Count
        Next

        If totalJogos <= 0 Then
            lstJogosCalculados.Items.Add("Não foi possível criar jogos")
            lstJogosCalculados.Items.Add("para as Dezenas selecionadas")
            lstJogosCalculados.Items.Add("e o Critério escolhido.")
        End If

        'Fechar a Thread da Barra de Progresso
        FecharBar(barThread)
        Cursor.Current = Cursors.Default

        'Mostrar o numero total de Jogos
        lblTotal.Text = CStr(arrCard.Count)
        'Mostrar o Valor Total de Jogos
        'O valor de cada jogo (Nas Values)
        Try
            Dim intTotalJogos As Integer
            intTotalJogos = Convert.ToInt32(lblTotal.Text)
            Dim strValorJogo As String
            strValorJogo = arrValores(0)
            Dim sngValorJogoTotal As Single = Convert.ToSingle(arrValores(0))
            ' Total cost is the game count times arrValores(0), for example 10 games at 1.5 gives
            ' 15.00. Convert.ToSingle uses the current culture. Any failure hides the label
            ' instead of showing a wrong value.
            Dim sngValorTotal As Single = intTotalJogos * sngValorJogoTotal
            lblValorTotal.Text = Format(sngValorTotal, "###,###,##0.00")
            lblValorTotal.Visible = True
        Catch exc As Exception
            lblValorTotal.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the radio button that is unchecked as well as the one that is
    ''' checked. LimparAoMudarCriterio runs for both, while the guarded block runs only for the
    ''' newly checked one.
    ''' </summary>
    Private Sub rdSem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdSem.CheckedChanged
        'Mudar o Critério, redimensionar o cartão.

        'Limpa a Label Fixas
        LimparAoMudarCriterio()

        If rdSem.Checked Then
            txtFixa1.Enabled = True
            txtFixa2.Enabled = True
            lstJogosCalculados.Items.Clear()
            chkTudo.Checked = False
            btnCompara.Enabled = False
        End If
    End Sub

    Private Sub rdQuina_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdQuina.CheckedChanged
        'Alterar o Critério, LIMPAR o Cartão, MAS NÃO REDIMENSIONAR

        'Limpa a Label Fixas
        LimparAoMudarCriterio()
        ' This runs when rdQuina is unchecked too, clearing the count shown for the criterion
        ' being left.
        lblFixa.Text = ""

        If rdQuina.Checked Then
            txtFixa1.Text = ""
            txtFixa1.Enabled = False
            txtFixa2.Text = ""
            txtFixa2.Enabled = False
            lstJogosCalculados.Items.Clear()
            chkTudo.Checked = False
            btnCompara.Enabled = False
        End If

    End Sub

    Private Sub rdQuadra_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdQuadra.CheckedChanged
        'Alterar o Critério, DIMINUIR O TAMANHO DO CARTÃO "Manter apenas uma Fixa"

        'Limpa a Label Fixas
        LimparAoMudarCriterio()

        ' This criterion keeps at most one fixed number. Fixa1 is kept if it has text, and Fixa2
        ' is always cleared and disabled.
        If rdQuadra.Checked Then
            If txtFixa1.Text.Length > 0 Then
                'Manter apenas a Fixa1
                lblFixa.Text = "1"
            Else
                lblFixa.Text = ""
                txtFixa1.Text = ""
                txtFixa1.Enabled = True
            End If
            txtFixa2.Text = ""
            txtFixa2.Enabled = False
            lstJogosCalculados.Items.Clear()
            chkTudo.Checked = False
            btnCompara.Enabled = False
        End If
    End Sub

    Private Sub txtFixa1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFixa2.GotFocus, txtFixa1.GotFocus
        'SelectAll Text on Containers GotFocus

        Dim tbxCurrent As TextBox
        ' The match is on the exact type. CType would already throw for a sender that is not a
        ' TextBox, and a control derived from TextBox is skipped.
        If CType(sender, TextBox).GetType.Equals(txtModelo.GetType) Then
            tbxCurrent = CType(sender, TextBox)
            tbxCurrent.SelectAll()
            tbxCurrent.SelectionStart = 0
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Only digits and control characters below Space, such as Backspace, get through. Pasted text
    ''' does not pass through KeyPress, so the value is still parsed with a Try later.
    ''' </summary>
    Private Sub txtFixa1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFixa2.KeyPress, txtFixa1.KeyPress
        'Verificação de Dígito
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) < System.Windows.Forms.Keys.Space)
    End Sub

    ''' <summary>
    ''' This only counts boxes that are not blank. Range and duplicates are checked in
    ''' VerificarDezenasFixas.
    ''' </summary>
    Private Sub txtFixa1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFixa2.LostFocus, txtFixa1.LostFocus
        'Contar as dezenas fixas escritas

        'Quantas dezenas fixas pretende selecionar
        Dim strFixa1 As String
        Dim strFixa2 As String

        strFixa1 = txtFixa1.Text
        strFixa2 = txtFixa2.Text

        Dim intFixas As Integer = 0
        If Trim(strFixa1).Length > 0 Then intFixas = intFixas + 1
        If Trim(strFixa2).Length > 0 Then intFixas = intFixas + 1

        'Mostrar-lhe as labels com o teXto "Dezenas Fixas"
        If intFixas = 0 Then
            lblFixa.Text = String.Empty
        Else
            lblFixa.Text = Convert.ToString(intFixas)
        End If
    End Sub

#End Region


#Region "Obter a sequência de apostas em LISTA"

    ''' <summary>
    ''' Merges four-number games into five-number games. It takes the first remaining game and pairs
    ''' it with the first later game that differs by exactly one number. The extra number is
    ''' appended, the result is sorted, and both games are removed. Example: "01020304" and
    ''' "01020305" become "0102030405". Unpaired games are completed to five by
    ''' CompletarDezenas4_to_5. The result replaces arrCard.
    ''' </summary>
    Private Sub JoinDezenas4to5()

        Dim arrJoinDezenas As ArrayList 'Os Jogos "coincidentes" formados
        Dim arrAnterioresQuina As ArrayList 'Para colocar os Jogos que são Quinas, os restantes vão para "arrJoinDezenas"
        Dim intCount As Integer
        Dim i As Integer

        Dim sinalCOMPLETA As Boolean
        Dim bolContinuar As Boolean

        'Verificação
        Dim strJogo1 As String
        Dim strJogo As String
        Dim strJogoPreparado As String
        Dim j As Integer
        Dim strDezena As String
        Dim intMatch As Integer
        Dim strDezUnica As String

        Dim k As Integer
        Dim intNumeroJogos As Integer

        'Verificar que a primeira aposta é QUINA
        strJogo1 = arrCard(0).ToString
        'Verificar o tamanho das dezenas

        'Verificar que a primeira aposta é QUINA
        If strJogo1.Length <> 8 Then
            Exit Sub
        Else

            'Continuar com o Cód. Build. Ao principio
            If arrCard.Count <= 0 Then
                Exit Sub
            End If

            arrJoinDezenas = New ArrayList
            arrAnterioresQuina = New ArrayList
            strDezUnica = String.Empty 'Montar o String Object arrJoin para encontrar Match com os restantes

            'CRIAR UM ARRAYLIST com os Numeros de Apostas para Não apagar Apostas

            'Para Testar os Duplos
            Dim arrTestaJogos As ArrayList = New ArrayList

            'Copiar as Apostas para um Array - Neste Array Vão ser eliminados os Jogos à Medida que 
            'forem Agrupados
            For k = 0 To arrCard.Count - 1
                arrTestaJogos.Add(arrCard(k).ToString)
            Next


            intNumeroJogos = arrTestaJogos.Count

            'Loop para retirar os Quinas para não subtrairem cartões que válidos
            'Nota: desta forma não cria um Jogo de Quina Igual aos Quinas feitos!!!

            strDezena = Trim(arrTestaJogos(0).ToString)
            ' The first game's length is used as the length of every game, so all games in arrCard
            ' must have the same size.
            intMatch = strDezena.Length

            While bolContinuar = False

                sinalCOMPLETA = False
                intNumeroJogos = arrTestaJogos.Count
                strJogo1 = Trim(arrTestaJogos(0).ToString)
                strDezUnica = Trim(arrTestaJogos(0).ToString)
                strJogoPreparado = String.Empty
                ' This builds the first game with dashes for GetUmaDezenaDiferente, for example
                ' "01020304" becomes "01-02-03-04". The last pair gets no trailing dash.
                For j = 0 To intMatch - 2 Step 2
                    If j = intMatch - 2 Then
                        strJogoPreparado += strJogo1.Substring(j, 2)
                    Else
                        strJogoPreparado += strJogo1.Substring(j, 2) & "-"
                    End If
                Next j

                For i = 1 To intNumeroJogos - 1
                    'Extraír cada uma das dezenas ao jogo
                    strJogo = arrTestaJogos(i).ToString()
                    'Deve apenas vir com uma dezena diferente!!! Caso queira trazer + que 1, é jogar noutra condição!!!
                    'Função para identificar apenas 1 Dezena Diferente
                    Dim strJogoDiferente As String = String.Empty
                    strJogoDiferente = GetUmaDezenaDiferente(strJogoPreparado, strJogo)
                    If strJogoDiferente.Length > 0 Then
                        sinalCOMPLETA = True
                        strDezUnica += strJogoDiferente
                        ' Remove index i before index 0. Because i is at least 1, removing 0 first
                        ' would shift every later game down by one, and RemoveAt(i) would then
                        ' drop the game after the partner instead of the partner.
                        arrTestaJogos.RemoveAt(i)
                        arrTestaJogos.RemoveAt(0)
                        Exit For
                    End If
                    '***********************************************************************
                Next

                If sinalCOMPLETA = True Then
                    strDezUnica = Ordenar5Dezenas(strDezUnica)
                    arrJoinDezenas.Add(strDezUnica)
                Else
                    arrAnterioresQuina.Add(strJogo1)
                    arrTestaJogos.RemoveAt(0)
                End If

                ' The loop ends when no games are left, or when one is left with nothing to pair.
                ' That last lone game goes to the list to be completed.
                If arrTestaJogos.Count = 0 Then
                    bolContinuar = True
                ElseIf arrTestaJogos.Count = 1 Then
                    arrAnterioresQuina.Add(arrTestaJogos(0).ToString)
                    bolContinuar = True
                End If
            End While

            'Aqui estão criados os Jogos Possíveis - Min. 5 Max. 6 Números
            'Reconstruir o Dobro Criado

            arrJoinDezenas = DescartarElementosIguaisEntreSi(arrJoinDezenas)
            If arrAnterioresQuina.Count > 0 Then arrAnterioresQuina = DescartarElementosIguaisEntreSi(arrAnterioresQuina)
            'Descartar os Jogos que Já Existam no arrAnterioresQuina
            If arrAnterioresQuina.Count > 0 Then arrAnterioresQuina = DescartarElementosIguais_NotJoin_Join5(arrAnterioresQuina, arrJoinDezenas)
            'Completar as Quinas ao adicionar a Dezena "CONDICIONADO E VERIFICA SE JÁ EXISTE"
            If arrAnterioresQuina.Count > 0 Then
                arrAnterioresQuina = CompletarDezenas4_to_5(arrAnterioresQuina)
                For intCount = 0 To arrAnterioresQuina.Count - 1
                    arrJoinDezenas.Add(arrAnterioresQuina(intCount))
                Next intCount

            End If

            'Reenviar os dados para HistCartao.arrCard para Eliminar os Duplos das Quinas e Aquadras
            arrCard.Clear()
            For intCount = 0 To arrJoinDezenas.Count - 1
                arrCard.Add(arrJoinDezenas(intCount))
            Next

        End If

    End Sub

    ''' <summary>
    ''' Same merge as JoinDezenas4to5, but for five-number games (10 characters) becoming six-number
    ''' games (12 characters). Leftovers are completed by CompletarDezenas5_to_6.
    ''' </summary>
    Private Sub JoinDezenas5to6()
        'Testar a Aposta de Sena+ com Quadra - Eliminar das Dezenas de Monte em Arraylist

        Dim arrJoinDezenas As ArrayList 'Os Jogos "coincidentes" formados
        Dim arrAnterioresQuina As ArrayList 'Para colocar os Jogos que são Quinas, os restantes vão para "arrJoinDezenas"
        Dim intCount As Integer

        Dim i As Integer
        Dim sinalCOMPLETA As Boolean
        Dim bolContinuar As Boolean

        'Verificação
        Dim strDezena As String
        Dim intMatch As Integer
        'Preparar o jogo SEM REPETIÇÔES de dezenas
        Dim strJogoPreparado As String
        Dim j As Integer
        Dim strJogo As String
        Dim strJogo1 As String
        Dim strDezUnica As String

        'Para Testar os Duplos
        Dim k As Integer
        Dim intNumeroJogos As Integer

        'Verificar que a primeira aposta é SENA
        strJogo1 = arrCard(0).ToString
        'Verificar o tamanho das dezenas

        'Verificar que a primeira aposta é SENA
        If strJogo1.Length <> 10 Then
            'Não preparar para o caso não ser Sena+
            Exit Sub
        Else

            'Continuar com o Cód. Build. Ao principio
            If arrCard.Count <= 0 Then
                Exit Sub
            End If

            arrJoinDezenas = New ArrayList
            arrAnterioresQuina = New ArrayList
            'Montar o String Object arrJoin para encontrar Match com os restantes
            strDezUnica = String.Empty

            'CRIAR UM ARRAYLIST com os Numeros de Apostas para Não apagar Apostas

            'Para Testar os Duplos
            Dim arrTestaJogos As ArrayList = New ArrayList

            'Copiar as Apostas para um Array - Neste Array Vão ser eliminados os Jogos à Medida que 
            'forem Agrupados
            For k = 0 To arrCard.Count - 1
                arrTestaJogos.Add(arrCard(k).ToString)
            Next


            intNumeroJogos = arrTestaJogos.Count

            'Loop para retirar os Quinas para não subtrairem cartões que válidos
            'Nota: desta forma não cria um Jogo de Quina Igual aos Quinas feitos!!!

            strDezena = Trim(arrTestaJogos(0).ToString)
            intMatch = strDezena.Length

            While bolContinuar = False

                sinalCOMPLETA = False
                intNumeroJogos = arrTestaJogos.Count
                strJogo1 = Trim(arrTestaJogos(0).ToString)
                strDezUnica = Trim(arrTestaJogos(0).ToString)
                strJogoPreparado = String.Empty
                For j = 0 To intMatch - 2 Step 2
                    If j = intMatch - 2 Then
                        strJogoPreparado += strJogo1.Substring(j, 2)
                    Else
                        strJogoPreparado += strJogo1.Substring(j, 2) & "-"
                    End If
                Next j

                For i = 1 To intNumeroJogos - 1
                    'Extraír cada uma das dezenas ao jogo
                    strJogo = arrTestaJogos(i).ToString()
                    'Deve apenas vir com uma dezena diferente!!! Caso queira trazer + que 1, é jogar noutra condição!!!
                    'Função para identificar apenas 1 Dezena Diferente
                    Dim strJogoDiferente As String = String.Empty
                    strJogoDiferente = GetUmaDezenaDiferente(strJogoPreparado, strJogo)
                    If strJogoDiferente.Length > 0 Then
                        sinalCOMPLETA = True
                        strDezUnica += strJogoDiferente
                        ' Index i is removed before index 0 for the same shifting reason as in the
                        ' four-to-five merge.
                        arrTestaJogos.RemoveAt(i)
                        arrTestaJogos.RemoveAt(0)
                        Exit For
                    End If
                    '***********************************************************************
                Next

                If sinalCOMPLETA = True Then
                    strDezUnica = Ordenar6Dezenas(strDezUnica)
                    arrJoinDezenas.Add(strDezUnica)
                Else
                    arrAnterioresQuina.Add(strJogo1)
                    arrTestaJogos.RemoveAt(0)
                End If

                If arrTestaJogos.Count = 0 Then
                    bolContinuar = True
                ElseIf arrTestaJogos.Count = 1 Then
                    arrAnterioresQuina.Add(arrTestaJogos(0).ToString)
                    bolContinuar = True
                End If
            End While

            'Aqui estão criados os Jogos Possíveis - Min. 5 Max. 6 Números
            'Reconstruir o Dobro Criado

            arrJoinDezenas = DescartarElementosIguaisEntreSi(arrJoinDezenas)
            If arrAnterioresQuina.Count > 0 Then arrAnterioresQuina = DescartarElementosIguaisEntreSi(arrAnterioresQuina)
            'Descartar os Jogos que Já Existam no arrAnterioresQuina
            If arrAnterioresQuina.Count > 0 Then arrAnterioresQuina = DescartarElementosIguais_NotJoin_Join6(arrAnterioresQuina, arrJoinDezenas)
            'Completar as Quinas ao adicionar a Dezena "CONDICIONADO E VERIFICA SE JÁ EXISTE"
            If arrAnterioresQuina.Count > 0 Then
                arrAnterioresQuina = CompletarDezenas5_to_6(arrAnterioresQuina)
                For intCount = 0 To arrAnterioresQuina.Count - 1
                    arrJoinDezenas.Add(arrAnterioresQuina(intCount))
                Next intCount

            End If

            'Reenviar os dados para HistCartao.arrCard para Eliminar os Duplos das Quinas e Aquadras
            arrCard.Clear()
            For intCount = 0 To arrJoinDezenas.Count - 1
                arrCard.Add(arrJoinDezenas(intCount))
            Next

        End If

    End Sub

    ''' <summary>
    ''' Returns the single number in strDezenas that is absent from strOriginalPreparada, and only
    ''' when exactly one is absent. Otherwise it returns an empty string. strDezenas is read in
    ''' undashed two-character steps. Example: "01-02-03-04" against "01020305" gives "05". Against
    ''' "01020506" it gives "", since two numbers differ, and an identical game also gives "".
    ''' </summary>
    Private Function GetUmaDezenaDiferente(ByVal strOriginalPreparada As String, ByVal strDezenas As String) As String

        'Pode não existir dezena diferente nesta combinação - Recolher apenas 1
        'Isolar as dezenas (SEM REPETIÇÕES) e só devolver uma diferente, caso exista apenas 1 DIFERENTE

        'Obter o número total de caracteres
        Dim intTotalChar As Integer = strDezenas.Length
        Dim intIndexOf As Integer = 0
        Dim strDezenaDif As String = String.Empty
        Dim intMatch As Integer = 0
        Dim i As Integer
        Dim strDezena As String

        For i = 0 To intTotalChar - 2 Step 2
            strDezena = strDezenas.Substring(i, 2)
            intIndexOf = InStr(strOriginalPreparada, strDezena, CompareMethod.Binary)
            If intIndexOf <= 0 Then
                intMatch = intMatch + 1
                strDezenaDif = strDezena
            End If
        Next i

        'A dezena é diferente: Retornar...
        If intMatch = 1 Then
            Return (strDezenaDif)
        End If

        'Não existem dezenas diferentes: Retornar...
        Return (String.Empty)

    End Function

#End Region

#Region "Separar por Acertos antes de Gravar"

    ''' <summary>
    ''' Expects 10 undashed digits. The numbers are sorted as integers and padded back to two
    ''' digits, for example "0503010402" becomes "0102030405". Non-digits make Integer.Parse throw
    ''' FormatException.
    ''' </summary>
    Public Function Ordenar5Dezenas(ByVal strDezForaOrdem As String) As String

        Dim dz1 As Integer
        Dim dz2 As Integer
        Dim dz3 As Integer
        Dim dz4 As Integer
        Dim dz5 As Integer

        Dim strDz1 As String
        Dim strDz2 As String
        Dim strDz3 As String
        Dim strDz4 As String
        Dim strDz5 As String
        Dim strJogoOrdenado As String = String.Empty

        dz1 = Integer.Parse(strDezForaOrdem.Substring(0, 2))
        dz2 = Integer.Parse(strDezForaOrdem.Substring(2, 2))
        dz3 = Integer.Parse(strDezForaOrdem.Substring(4, 2))
        dz4 = Integer.Parse(strDezForaOrdem.Substring(6, 2))
        dz5 = Integer.Parse(strDezForaOrdem.Substring(8, 2))

        Dim arrDezenas(4) As Integer
        arrDezenas(0) = dz1
        arrDezenas(1) = dz2
        arrDezenas(2) = dz3
        arrDezenas(3) = dz4
        arrDezenas(4) = dz5
        'Ordenar as dezenas do Array
        Array.Sort(arrDezenas)

        strDz1 = Format(CInt(arrDezenas.GetValue(0)), "0#")
        strDz2 = Format(CInt(arrDezenas.GetValue(1)), "0#")
        strDz3 = Format(CInt(arrDezenas.GetValue(2)), "0#")
        strDz4 = Format(CInt(arrDezenas.GetValue(3)), "0#")
        strDz5 = Format(CInt(arrDezenas.GetValue(4)), "0#")

        strJogoOrdenado = strDz1 & strDz2 & strDz3 & strDz4 & strDz5
        Return (strJogoOrdenado)

    End Function

#End Region

End Class

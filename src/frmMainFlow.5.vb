' Event handlers and helpers of the main lottery form: they check six typed numbers, pack them as
' two-digit text and hand them to MatchSenaSorteioVolante, build the header text for the saved
' games from the option buttons, and set up print preview of the stored cards. Form-level fields
' carry the state between these methods: arrCard holds the generated cards, arrNum the chosen
' numbers, the arrSena/arrQuina/arrQuadra/arrTerno lists and their Int/Str arrays hold match
' results, and pageNumber and intCountCard tell the print document where to start. Several clear
' routines reset different subsets of that state, and setting rdAQuina inside them can fire its
' CheckedChanged handler. The string helpers treat a game as concatenated two-character numbers,
' e.g. "051223" for 5, 12 and 23.
Imports System.Threading.Thread
Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Management
Imports system

Partial Public Class frmMainFlow
    Inherits System.Windows.Forms.Form

#Region " Form indepedentes "
    ''' <summary>
    ''' Set to True only for the duration of the MostrarAcertos calls in the result option handlers
    ''' below, so other form code can tell a grid refresh caused by an option change from other
    ''' calls.
    ''' </summary>
    Public cliqueRd As Boolean 'Contralar que salvar res sena ou qq dispare o radio button.
    ''' <summary>
    ''' Does nothing while arrCard is empty; otherwise it validates every box in pnlSS, rejects
    ''' repeats, clears old results and only then runs the match, so a rejected entry leaves the
    ''' previous results on screen.
    ''' </summary>
    Private Sub btnCompararUmJogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnCompararUmJogo.Click
        If arrCard.Count <= 0 Then
            Exit Sub
        End If
        Dim rtn As Integer
        Dim i As Integer
        Dim j As Integer
        Dim txt As String
        Dim txtbx As New TextBox
        Dim arrTxt As New ArrayList
        ' The first blank or out-of-range box stops the whole click; boxes already checked keep
        ' their reformatted two-digit text.
        For Each txtbx In pnlSS.Controls
            If Trim(txtbx.Text) = "" Then
                MsgBox("Preencha as seis dezenas.", MsgBoxStyle.Information, "Dezenas insuficientes...")
                Exit Sub
            End If
            ' Non-numeric text reads as 0, so the range check below rejects it.
            If Not Integer.TryParse(txtbx.Text, rtn) Then rtn = 0
            If (rtn < 1) Or (rtn > 60) Then
                MsgBox("Valores digitados devem ser menores que 60.", MsgBoxStyle.Information, "Valores indevidos...")
                txtbx.SelectAll()
                txtbx.Focus()
                Exit Sub
            Else
                ' Padding to two digits (7 becomes "07") makes every number exactly two
                ' characters, which both the duplicate check and the fixed Substring offsets below
                ' depend on.
                txtbx.Text = Format(rtn, "0#")
                arrTxt.Add(Trim(txtbx.Text))
            End If
        Next

        ' Compares every ordered pair of padded strings, so "7" and "07" count as the same number
        ' because both were already formatted as "07".
        For i = 0 To arrTxt.Count - 1
            For j = 0 To arrTxt.Count - 1
                If i <> j Then
                    If CStr(arrTxt(i)) = CStr(arrTxt(j)) Then
                        MsgBox("Dezenas estão com valores repetidos.", MsgBoxStyle.Information, "Dezenas repetidas...")
                        Exit Sub
                    End If
                End If
            Next
        Next
        ' Clears the result lists and counters before matching; it also checks rdAQuina, whose
        ' handler may refill the grid from the previous arrQuinaInt.
        Call LimparPanelAcertos()

        Dim quinaSorteada As String
        Dim dez1, dez2, dez3, dez4, dez5, dez6 As String
        Dim strSena As String

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        'Coloco valores no array quina sorteada.....
        txt = ""
        ' Joins the numbers in typed order, e.g. 5, 12, 23, 34, 45, 60 gives "051223344560", then
        ' replaces the list with that single string.
        For j = 0 To arrTxt.Count - 1
            txt = txt & CStr(arrTxt(j))
        Next
        arrTxt.Clear()
        arrTxt.Add(txt)


        quinaSorteada = arrTxt(0)

        ' With six boxes the string is 12 characters; the pieces are named in reverse, so dez6
        ' holds the first typed number and dez1 the last.
        dez6 = quinaSorteada.Substring(0, 2)
        dez5 = quinaSorteada.Substring(2, 2)
        dez4 = quinaSorteada.Substring(4, 2)
        dez3 = quinaSorteada.Substring(6, 2)
        dez2 = quinaSorteada.Substring(8, 2)
        dez1 = quinaSorteada.Substring(10, 2)

        ' The counters are zeroed so MatchSenaSorteioVolante starts counting from nothing for this
        ' one game.
        intQuadra = 0
        intQuina = 0
        intSena = 0

        MatchSenaSorteioVolante(dez6, dez5, dez4, dez3, dez2, dez1)

        ' The labels take the counters one tier apart: lblTerno shows intQuadra, lblQuadra shows
        ' intQuina and lblQuina shows intSena.
        lblTerno.Text = intQuadra
        lblQuadra.Text = intQuina
        lblQuina.Text = intSena

        txtAcerto.Visible = False
        If arrSena.Count > 0 Then
            For i = 0 To arrSena.Count - 1
                strSena = arrSena(i)
            Next
        Else
            strSena = "Sem acerto para Sena."
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Resets the card counter and builds strCriterio in two steps: the first option group picks
    ''' the prefix and the second appends the phrase, e.g. rdQuadra with rdDuasUma gives "Quadra
    ''' Fechada - DUAS dezenas por linha e UMA dezena por coluna."; with neither rdQuina nor
    ''' rdQuadra checked the phrase is appended to whatever strCriterio already held.
    ''' </summary>
    Private Sub ConfigurarCabecalho()
        'Criar cabeçalho do arquivo txt....
        intCountCard = 0
        strTituloJogo = "Quina *** "

        If rdQuina.Checked = True Then
            strCriterio = "Quina Fechada - "
        ElseIf rdQuadra.Checked = True Then
            strCriterio = "Quadra Fechada - "
        End If

        If rdTodas.Checked = True Then
            strCriterio = strCriterio & "todas as combinações possíveis."
        ElseIf rdUmaUma.Checked = True Then
            strCriterio = strCriterio & "UMA dezena por linha e UMA dezena por coluna."
        ElseIf rdDuasUma.Checked = True Then
            strCriterio = strCriterio & "DUAS dezenas por linha e UMA dezena por coluna."
        ElseIf rdUmaDuas.Checked = True Then
            strCriterio = strCriterio & "UMA dezena por linha e DUAS dezenas por coluna."
        ElseIf rdDuasDuas.Checked = True Then
            strCriterio = strCriterio & "DUAS dezenas por linha e DUAS dezenas por coluna."
        End If
    End Sub
    ''' <summary>
    ''' Same two-step build as ConfigurarCabecalho, but here rdQuina yields the "Sena - " prefix and
    ''' rdQuadra yields "Quina - ".
    ''' </summary>
    Private Sub ConfigurarCabecalho_MEGA()
        'Criar cabeçalho do arquivo txt....
        intCountCard = 0
        strTituloJogo = "MEGA - SENA ***"

        If rdQuina.Checked = True Then
            strCriterio = "Sena - "
        ElseIf rdQuadra.Checked = True Then
            strCriterio = "Quina - "
        End If

        If rdTodas.Checked = True Then
            strCriterio = strCriterio & "todas as combinações possíveis."
        ElseIf rdUmaUma.Checked = True Then
            strCriterio = strCriterio & "UMA dezena por linha e UMA dezena por coluna."
        ElseIf rdDuasUma.Checked = True Then
            strCriterio = strCriterio & "DUAS dezenas por linha e UMA dezena por coluna."
        ElseIf rdUmaDuas.Checked = True Then
            strCriterio = strCriterio & "UMA dezena por linha e DUAS dezenas por coluna."
        ElseIf rdDuasDuas.Checked = True Then
            strCriterio = strCriterio & "DUAS dezenas por linha e DUAS dezenas por coluna."
        End If
    End Sub
    ''' <summary>
    ''' Shows the print dialog until the chosen page range fits the stored cards at 12 per page,
    ''' then the page setup dialog, then sets the start counters the print document reads and opens
    ''' the preview; a Cancel in either dialog leaves without previewing.
    ''' </summary>
    Private Sub btnPreviewVolante_Click(ByVal sender As Object, ByVal e As EventArgs)
        If arrCard.Count <= 0 Then
            MsgBox("Não há volantes para imprimir!", MsgBoxStyle.Exclamation, "Imprimir volantes...")
            Exit Sub
        End If

        'Instanciar uma variável do tipo do formulário;
        Dim frmPrint As New frmPrint

        'Configurar impressão;
        Dim intExit As Integer = 5
        Dim booExit As Boolean = False
        Dim rtnd As DialogResult 'Para botões retornar pelos diálogos;
        Dim intTotalPaginas As Integer

        ' intExit stays at 5 until a valid range is chosen and then becomes 10; booExit records
        ' that the user cancelled so the code after the loop can leave.
        While intExit <> 10
            ' Each pass loads the dialog from the document's settings, so a rejected range shows
            ' again for correction.
            frmPrint.PrintDialog1.PrinterSettings = frmPrint.PrintDocumentVolanteMega.PrinterSettings
            rtnd = frmPrint.PrintDialog1.ShowDialog()
            If rtnd = Windows.Forms.DialogResult.Cancel Then
                booExit = True
                Exit While
            End If
            frmPrint.PrintDocumentVolanteMega.PrinterSettings = frmPrint.PrintDialog1.PrinterSettings


            'Conferir Startpage;
            If arrCard.Count Mod 12 = 0 Then
                intTotalPaginas = arrCard.Count \ 12
            Else
                intTotalPaginas = arrCard.Count \ 12 + 1
            End If
            ' A FromPage or ToPage beyond the last page reopens the dialog after the message;
            ' values of zero pass this check.
            If frmPrint.PrintDocumentVolanteMega.PrinterSettings.FromPage > intTotalPaginas _
                Or frmPrint.PrintDocumentVolanteMega.PrinterSettings.ToPage > intTotalPaginas Then
                MsgBox("Corrija Intervalo de impressão. No máximo " & intTotalPaginas & _
                       " páginas.", MsgBoxStyle.Information, "Página não existe...")
                Continue While
            End If
            intExit = 10
        End While
        If booExit Then Exit Sub

        'Configurar página;
        frmPrint.PageSetupDialog1.PageSettings = frmPrint.PrintDocumentVolanteMega.DefaultPageSettings
        rtnd = frmPrint.PageSetupDialog1.ShowDialog()
        If rtnd = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        frmPrint.PrintDocumentVolanteMega.DefaultPageSettings = frmPrint.PageSetupDialog1.PageSettings

        'Mudar para Startpage;
        If frmPrint.PrintDocumentVolanteMega.PrinterSettings.FromPage <= 1 Then
            pageNumberInicial = 1
            intCountCardInicial = 0
        Else
            pageNumberInicial = frmPrint.PrintDocumentVolanteMega.PrinterSettings.FromPage
            intCountCardInicial = (pageNumberInicial - 1) * 12
        End If
        ' pageNumber and intCountCard are the running counters, reset to the start values on every
        ' preview so a second preview does not continue where the last one stopped.
        pageNumber = pageNumberInicial
        intCountCard = intCountCardInicial
        frmPrint.PrintPreviewDialogMega.Document = frmPrint.PrintDocumentVolanteMega
        frmPrint.PrintPreviewDialogMega.ShowDialog()
    End Sub
    ''' <summary>
    ''' Prints straight from page 1 on a new frmPrint, with no printer or page dialogs; with no
    ''' cards it clears the list and unchecks chkTudo instead, and a print failure is shown as a
    ''' message.
    ''' </summary>
    Private Sub OLDDDbtnPrintVolante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If arrCard.Count <= 0 Then
            MsgBox("Escolha as dezenas e clique em -Calcular Jogos- para criar os jogos. ", MsgBoxStyle.Information, "Não há volantes a imprimir...")
            Call Me.lstJogosCalculados.Items.Clear()
            Me.chkTudo.Checked = False
            Exit Sub
        End If
        'Configurar valores iniciais;
        pageNumberInicial = 1
        intCountCardInicial = 0
        pageNumber = pageNumberInicial
        intCountCard = intCountCardInicial

        'Imprimir volantes;
        Try
            Dim frmPrint As New frmPrint
            frmPrint.PrintDocumentVolanteMega.Print()
        Catch ex As Exception
            MsgBox("Falha ao imprimir volantes." & vbCrLf & ex.Message)
        End Try
    End Sub
#End Region

#Region " RdB-s "
    ''' <summary>
    ''' Only this handler leaves when its button is being unchecked; each of the three clears the
    ''' grid first so only its own tier is listed, and skips the fill when no games are calculated.
    ''' </summary>
    Private Sub rdAterno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdAterno.CheckedChanged
        If rdAterno.Checked = False Then Exit Sub
        LimparTxtAcerto()
        If lstJogosCalculados.Items.Count <= 0 Then
            Exit Sub
        End If

        'Trocar o flag do click no rdB;
        cliqueRd = True
        Me.MostrarAcertosParaTerno()
        cliqueRd = False
    End Sub
    ''' <summary>
    ''' Runs on both checking and unchecking of rdAquadra, clearing the grid each time and filling
    ''' it from the quadra arrays when games exist.
    ''' </summary>
    Private Sub rdAquadra_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdAquadra.CheckedChanged
        LimparTxtAcerto()
        If lstJogosCalculados.Items.Count <= 0 Then
            Exit Sub
        End If

        'Trocar o flag do click no rdB;
        cliqueRd = True
        Me.MostrarAcertosParaQuadra()
        cliqueRd = False
    End Sub
    ''' <summary>
    ''' Runs on both checking and unchecking of rdAQuina; the clear routines set this button, so
    ''' this handler also runs from them.
    ''' </summary>
    Private Sub rdAQuina_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles rdAQuina.CheckedChanged
        LimparTxtAcerto()
        If lstJogosCalculados.Items.Count <= 0 Then
            Exit Sub
        End If
        'Trocar o flag do click no rdB;
        cliqueRd = True
        Me.MostrarAcertosParaQuina()
        cliqueRd = False
    End Sub
#End Region

#Region " private sub ou Functions "

    ''' <summary>
    ''' ShowDialog is modal, so this method does not return until frmBar is closed.
    ''' </summary>
    Private Sub ThreadBarCalcularJogos()
        frmBar.ShowDialog()
    End Sub
    ''' <summary>
    ''' Sizes the bar for one step per card, from 0 to arrCard.Count - 1, before showing it modally.
    ''' </summary>
    Private Sub ThreadBarCompararJogosSorteios()
        Dim frmbarCompararR As New frmBarR

        frmbarCompararR.pBarR.Maximum = arrCard.Count - 1
        frmbarCompararR.pBarR.Minimum = 0
        frmbarCompararR.pBarR.Step = 1

        frmbarCompararR.ShowDialog()
    End Sub
    ''' <summary>
    ''' Resets totals, chosen numbers and result lists but keeps arrCard; the games list is emptied
    ''' before rdAQuina is checked, so that button's handler stops at its empty-list check instead
    ''' of refilling the grid.
    ''' </summary>
    Private Sub LimparFrameMega()
        Me.lblTotal.Text = ""
        Me.lblValorTotal.Text = ""
        totalJogos = 0
        arrNum.Clear()
        Me.lstJogosCalculados.Items.Clear()
        Me.chkTudo.Checked = False
        Me.btnCompara.Enabled = False

        arrSena.Clear()
        arrQuina.Clear()
        arrQuadra.Clear()
        Me.rdAQuina.Checked = True
        Me.dvwAcerto.Rows.Clear()
        Me.txtAcerto.Visible = True
        lblTerno.Text = ""
        lblQuadra.Text = ""
        lblQuina.Text = ""
    End Sub
    ''' <summary>
    ''' Clears the four result lists and counters but keeps the calculated games; because
    ''' lstJogosCalculados is left intact, checking rdAQuina here can fire its handler and refill
    ''' the grid from arrQuinaInt.
    ''' </summary>
    Private Sub LimparPanelAcertos()
        arrSena.Clear()
        arrQuina.Clear()
        arrQuadra.Clear()
        arrTerno.Clear()

        Me.txtAcerto.Visible = True
        Me.lblQuina.Text = ""
        Me.lblQuadra.Text = ""
        Me.lblTerno.Text = ""

        intTerno = 0
        intQuadra = 0
        intQuina = 0
        intSena = 0

        rdAQuina.Checked = True
    End Sub
    ''' <summary>
    ''' Throws away the generated cards and chosen numbers, since they were built under the previous
    ''' criterion; unlike LimparFrameMega it clears arrCard and leaves arrSena untouched.
    ''' </summary>
    Private Sub LimparAoMudarCriterio()

        'Mudar valores do volante;
        Me.lblTotal.Text = ""
        Me.lblValorTotal.Text = ""
        arrNum.Clear()
        arrCard.Clear()
        Me.lstJogosCalculados.Items.Clear()
        Me.chkTudo.Checked = False
        Me.btnCompara.Enabled = False

        'Limpar o panel que mistra os 6 acertos;
        rdAQuina.Checked = True
        arrQuina.Clear()
        arrQuadra.Clear()
        arrTerno.Clear()
        Me.dvwAcerto.Rows.Clear()
        Me.txtAcerto.Visible = True
        Me.lblTerno.Text = ""
        Me.lblQuadra.Text = ""
        Me.lblQuina.Text = ""
    End Sub
    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Each criterion option fires on both uncheck and check, so switching criteria runs the clear
    ''' twice; the clear gives the same result when repeated.
    ''' </summary>
    Private Sub rdTodas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdTodas.CheckedChanged
        LimparAoMudarCriterio()
    End Sub
    Private Sub rdUmaUma_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdUmaUma.CheckedChanged
        LimparAoMudarCriterio()
    End Sub
    Private Sub rdDuasUma_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdDuasUma.CheckedChanged
        LimparAoMudarCriterio()
    End Sub
    Private Sub rdUmaDuas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdUmaDuas.CheckedChanged
        LimparAoMudarCriterio()
    End Sub
    Private Sub rdDuasDuas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdDuasDuas.CheckedChanged
        LimparAoMudarCriterio()
    End Sub
    ''' <summary>
    ''' Returns the first four characters of the last nonblank line of MegaResultado.txt, or "0"
    ''' when the file is missing, shorter than 500 lines, its last nonblank line is under 27
    ''' characters, or those characters do not parse as an Integer.
    ''' </summary>
    Private Function SequencialDoUltimoSorteio() As String
        ' The file is looked up in the program folder.
        Dim strPath As String = Application.StartupPath
        strPath = strPath & "\MegaResultado.txt"

        Dim fi As New System.IO.FileInfo(strPath)

        If fi.Exists = False Then
            MsgBox("Arquivo de resultados da MegaSena -MegaResultado.txt- danificado " & _
                   "ou inexistente na pasta de instalação do programa. Obtenha outro atualizado e copie para a pasta. ", _
                   MsgBoxStyle.Critical, "Problemas no arquivo de resultados...")
            Return "0"
        End If

        ' Loading through rtfResultado splits the text into lines, which are kept in the
        ' form-level arrResultado.
        rtfResultado.LoadFile(strPath, RichTextBoxStreamType.PlainText)
        arrResultado = rtfResultado.Lines
        Dim Sequencia As Integer

        'Pegar último sorteio: PodeSerQualquerNaoVazioNumerico.....
        Dim J As Integer
        J = arrResultado.Length - 1

        Dim Sorteio As String

        ' A file with fewer than 500 lines is rejected as damaged.
        If J < 499 Then
            MsgBox("Arquivo de resultados da MegaSena -MegaResultado.txt- danificado " & _
                   "ou inexistente na pasta de instalação do programa. Obtenha outro atualizado e copie para a pasta. ", _
                   MsgBoxStyle.Critical, "Problemas no arquivo de resultados...")
            Return "0"
        End If

        'Percorrer de trás pra frente;
        For k As Integer = J To 0 Step -1
            Sorteio = arrResultado.GetValue(k)

            If Sorteio = "" Then 'essa linha existe.
                Continue For
            End If

            If Sorteio.Length < 27 Then
                MsgBox("Arquivo de resultados da MegaSena -MegaResultado.txt- danificado " & _
                       "ou inexistente na pasta de instalação do programa. Obtenha um outro atualizado e copie para a pasta. ", _
                       MsgBoxStyle.Critical, "Problemas no arquivo de resultados...")
                Return "0"
            End If
            Dim strGuardeNumeracao As String = ""
            Dim carct As String
            Dim i As Integer = 0
            ' A line starting "0123..." yields "0123".
            For i = 0 To 3
                carct = Sorteio.Substring(i, 1)
                If carct = "" Then Exit For
                strGuardeNumeracao = strGuardeNumeracao & carct
            Next

            If strGuardeNumeracao = "" Then
                Return "0"
            End If

            ' Parsing only validates the four characters; the original text is returned, so "0123"
            ' comes back with its leading zero.
            Try
                Sequencia = Integer.Parse(strGuardeNumeracao)
            Catch s As Exception
                MsgBox("Arquivo de resultados da MegaSena -MegaResultado.txt- danificado " & _
                       "ou inexistente na pasta de instalação do programa. Obtenha um outro atualizado e copie para a pasta. ", _
                       MsgBoxStyle.Critical, "Problemas no arquivo de resultados...")
                Return "0"
            End Try
            Return strGuardeNumeracao
        Next
        Return "0"
    End Function
    ''' <summary>
    ''' Empties the grid and hides txtAcerto so the result handlers can fill the grid from scratch.
    ''' </summary>
    Private Sub LimparTxtAcerto()
        dvwAcerto.Rows.Clear()
        txtAcerto.Visible = False
    End Sub
    ''' <summary>
    ''' arrSenaInt and arrSenaStr are parallel arrays; each nonzero count adds a grid row with the
    ''' one-based index, the count and the matching text from the same position.
    ''' </summary>
    Public Sub MostrarAcertosParaSena()
        If arrSena.Count > 0 Then
            'NOP...
        Else
            'NOP...
        End If
        Dim cont As Integer
        Dim linhaInteira As String

        For cont = 0 To arrSenaInt.Length - 1
            If CInt(arrSenaInt.GetValue(cont)) = 0 Then
                Continue For
            End If
            linhaInteira = CStr(cont + 1) & " - " & CStr(arrSenaInt.GetValue(cont)) & " * " & CStr(arrSenaStr.GetValue(cont))
            dvwAcerto.Rows.Add(CStr(cont + 1), CStr(arrSenaInt.GetValue(cont)), CStr(arrSenaStr.GetValue(cont)))
        Next
    End Sub
    ''' <summary>
    ''' Same row-building rule as MostrarAcertosParaSena, reading arrQuinaInt and arrQuinaStr at the
    ''' same index.
    ''' </summary>
    Private Sub MostrarAcertosParaQuina()
        Dim cont As Integer

        For cont = 0 To arrQuinaInt.Length - 1
            If CInt(arrQuinaInt.GetValue(cont)) = 0 Then
                Continue For
            End If
            dvwAcerto.Rows.Add(CStr(cont + 1), CStr(arrQuinaInt.GetValue(cont)), CStr(arrQuinaStr.GetValue(cont)))
        Next
    End Sub
    ''' <summary>
    ''' Same row-building rule, reading arrTernoInt and arrTernoStr.
    ''' </summary>
    Private Sub MostrarAcertosParaTerno()
        Dim cont As Integer

        For cont = 0 To arrTernoInt.Length - 1
            If CInt(arrTernoInt.GetValue(cont)) = 0 Then
                Continue For
            End If
            dvwAcerto.Rows.Add(CStr(cont + 1), CStr(arrTernoInt.GetValue(cont)), CStr(arrTernoStr.GetValue(cont)))
        Next
    End Sub
    ''' <summary>
    ''' Same row-building rule, reading arrQuadraInt and arrQuadraStr.
    ''' </summary>
    Private Sub MostrarAcertosParaQuadra()
        Dim cont As Integer
        Dim linhaInteira As String

        For cont = 0 To arrQuadraInt.Length - 1
            If CInt(arrQuadraInt.GetValue(cont)) = 0 Then
                Continue For
            End If
            linhaInteira = CStr(cont + 1) & " - " & CStr(arrQuadraInt.GetValue(cont)) & " * " & CStr(arrQuadraStr.GetValue(cont))
            dvwAcerto.Rows.Add(CStr(cont + 1), CStr(arrQuadraInt.GetValue(cont)), CStr(arrQuadraStr.GetValue(cont)))
        Next
    End Sub

    Private Sub lstAcerto_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)

    End Sub
    ''' <summary>
    ''' FileOk handler: cancelling keeps the save dialog open until the chosen name is an existing
    ''' file, so the dialog serves to pick a stored games file.
    ''' </summary>
    Private Sub dlgSaveFileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim dlgF As SaveFileDialog
        dlgF = CType(sender, SaveFileDialog)
        If System.IO.File.Exists(dlgF.FileName) = False Then
            MsgBox("Selecione um arquivo com jogos da mega-sena(.mse)!", _
            MsgBoxStyle.OkOnly, "Arquivo inválido...")
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Appends one number from arrNum that is not already in strQuinaRecebida, trying at most 10
    ''' random picks; arrNum needs at least one entry, and the result is "" when the last try was a
    ''' repeat or the input is empty.
    ''' </summary>
    Public Function CompletarQuina(ByVal strQuinaRecebida As String) As String
        'O N° completado tem q ser diferente da quina;
        'Só completa se leu mais de 10 vezes, para evitar looping;
        Dim cont As Integer = 0
        Dim sair As Boolean = False
        Dim aC As New ArrayList 'Recebera a quina quebrada em strings de 2 na primeira letra.
        Dim rnTnt As Integer
        Dim intContElemtArrNun As Integer = arrNum.Count
        Dim strReturn As String = ""

        While sair = False
            cont += 1
            Randomize()
            ' Rnd returns a value in [0, 1), so rnTnt falls in 1 to arrNum.Count and rnTnt - 1 is
            ' a valid index.
            rnTnt = Int(intContElemtArrNun * Rnd() + 1)
            Dim dezNova As String = arrNum(rnTnt - 1)

            'Quebrar em pedaços a quina sorteada e guardar no aC.
            aC.Clear()
            For i = 0 To strQuinaRecebida.Length - 2 Step 2
                aC.Add(strQuinaRecebida.Substring(i, 2))
            Next
            ' strReturn is reset on every piece and only survives when no piece equals dezNova:
            ' with input "0512233445", a pick of "23" exits with "" and retries, while "60" gives
            ' "051223344560".
            For i = 0 To aC.Count - 1
                strReturn = ""
                If dezNova = CStr(aC(i)) Then
                    sair = False
                    Exit For
                Else
                    strReturn = strQuinaRecebida & dezNova
                    sair = True
                End If
            Next
            If cont >= 10 Then sair = True
        End While
        'Raise the sorteio completado....
        Return (strReturn)
    End Function
    ''' <summary>
    ''' Counts pairs of equal two-character pieces between strA and strB, e.g. "051223" and "122360"
    ''' give 2; a piece repeated in strA counts once per match, so "0505" against "05" gives 2.
    ''' </summary>
    Public Function CompararDezenas(ByVal strA As String, ByVal strB As String) As Integer
        'Eu tenho z dezenas em strA e em strB onde z varia a cada #nova função chamada#;
        'Montar array com z(strA) dezenas :::: localizado em arrayList aA;
        'Montar array com z(strB) dezenas :::: localizado em arrayList aB;
        'Comparar quais são iguais até esgotar z(stra) ou z(strb);
        'Tenho q passar o resultado para em qt dezenas chegaram; 
        'Sendo z o contador.

        Dim i As Integer
        Dim j As Integer
        Dim aA As New ArrayList
        Dim aB As New ArrayList

        'Zerar HA NO METODO a variável contUniao.
        Dim contUniao As Integer = 0

        aA.Clear()
        aB.Clear()

        'Testar se strA e strB são ímpares. Isso não deverá acontecer, vou por só por garantia;
        If strA.Length <= 0 Or strB.Length <= 0 Then
            Return contUniao
        ElseIf strA.Length Mod 2 = 0 And strA.Length Mod 2 = 0 Then
            'NOP..
        Else
            Return contUniao
        End If
        'Colocar as dezenas de strA em qt numeros strA 'tem' em arrayList aA...
        Dim strAa As String
        Dim intI As Integer = 0
        For intI = 0 To strA.Length - 2 Step 2
            strAa = strA.Substring(intI, 2)
            aA.Add(strAa)
        Next
        'Idem para strB em arrayList aB...
        Dim strAb As String
        Dim intJ As Integer = 0
        For intJ = 0 To strB.Length - 2 Step 2
            strAb = strB.Substring(intJ, 2)
            aB.Add(strAb)
        Next

        'Primeiro para aA, vou comparar 1 a 1 com aB. Cada dezena de aA vai ser comparada com todo o array aB...
        Dim strDezA As String = ""
        Dim strDezB As String = ""
        For i = 0 To aA.Count - 1
            strDezA = aA(i)
            For j = 0 To aB.Count - 1
                strDezB = aB(j)
                If strDezB = strDezA Then
                    contUniao += 1
                End If
            Next
        Next
        'Depois acho o rotorno.
        Return contUniao
    End Function
    ''' <summary>
    ''' Merges two games of two-character numbers: every piece of strQ1 is kept in order, matching
    ''' pieces are removed from the strQ2 list, and the first leftover from strQ2 is appended at the
    ''' end.
    ''' </summary>
    Public Function JoinQuinaToSena(ByVal strQ1 As String, ByVal strQ2 As String) As String
        'Eu tenho z dezenas em strA e em strB onde z varia a cada #nova função chamada#;
        'Montar array com z(strA) dezenas :::: localizado em arrayList aA;
        'Montar array com z(strB) dezenas :::: localizado em arrayList aB;
        'Para cada dezena em aA comparar (como em compararDezenas) as dezenas em aB;
        'Retirar de aB as que forem iguais;
        'Fundir o q sobrou de aB com aA;
        'Retornar a nova quina. Que substituirá a q irá para aB;

        Dim i As Integer
        Dim j As Integer
        Dim aA As New ArrayList
        Dim aB As New ArrayList
        Dim arrReturn As String = ""

        aA.Clear()
        aB.Clear()

        'Colocar as dezenas de strQ1 em qt numeros strQ1 'tem' em arrayList aA...
        Dim strAa As String
        Dim intI As Integer = 0
        For intI = 0 To strQ1.Length - 2 Step 2
            strAa = strQ1.Substring(intI, 2)
            aA.Add(strAa)
        Next
        'Idem para strQ2 em arrayList aB...
        Dim strAb As String
        Dim intJ As Integer = 0
        For intJ = 0 To strQ2.Length - 2 Step 2
            strAb = strQ2.Substring(intJ, 2)
            aB.Add(strAb)
        Next

        'Primeiro para aA, vou comparar 1 a 1 com aB. Cada dezena de aA vai ser comparada com todo o array aB...
        Dim strDezA As String = ""
        Dim strDezB As String = ""
        ' Removing from aB while scanning it is followed at once by Exit For, so the shifted
        ' indexes are never read; a piece with no match is still appended when the scan reaches
        ' aB's last element.
        For i = 0 To aA.Count - 1
            strDezA = aA(i)
            For j = 0 To aB.Count - 1
                strDezB = aB(j)
                If strDezA = strDezB Then
                    arrReturn = arrReturn & strDezA
                    aB.RemoveAt(j)

                    Exit For
                Else
                    If j = aB.Count - 1 Then
                        arrReturn = arrReturn & strDezA
                    End If
                End If

            Next
            ' Trace: "0102030405" and "0102030406" remove 01 to 04 from aB, leaving only "06", so
            ' the result is "010203040506".
            If i = aA.Count - 1 Then ' apanha os que sobraram errados.
                arrReturn = arrReturn & CStr(aB(0))
            End If
        Next

        Return arrReturn

    End Function

#End Region

End Class

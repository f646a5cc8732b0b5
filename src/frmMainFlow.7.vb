' Handles the print commands, grid setup, loading of saved number lists and a few menu dialogs for
' the main form. Both active print handlers exit at once when arrCard is empty. Otherwise they set
' shared form fields (pageNumber, or intCountCard, strTituloJogo and strCriterio) and then call
' Print() on a PrintDocument owned by a fresh frmPrint. PreencherDezenasFromPrognostico reads
' arrNumFromPrognostico, so the file loader fills that list before calling it. It then clears
' arrCard and the other result collections, which makes later print requests exit early until
' cards are rebuilt. The grid routines need ColumnCount set before they index Columns.
Imports System.IO

Partial Public Class frmMainFlow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets the user pick a printer and a page range, then prints the card slips. An out-of-range
    ''' choice is silently reset to the full range, and margins are set to zero before printing.
    ''' </summary>
    Private Sub tstImprimirVolante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstImprimirVolante.Click, mnuImprimirVolante.Click

        ' With no cards there is nothing to print, and the method returns without a message.
        If arrCard.Count <= 0 Then

            Exit Sub

        End If

        ' pageNumber is shared form state and goes back to 1 at the start of each print job.
        pageNumber = 1

        'Imprimir cartões
        Dim objPrint As New frmPrint
        ' The loop runs while intOK is 5. Each pass either exits on Cancel or sets intOK to 10, so
        ' the body runs at most once.
        Dim intOK As Integer = 5
        Dim blnCancelado As Boolean = False
        Dim intMaior As Integer

        ' Page count is the ceiling of cards over 8, one page per 4 slips of 2 cards. For example, 16
        ' cards give 2 pages and 17 give 3. The "/" here yields a Double, which is exact only because
        ' the Mod test has already shown the count divides evenly.
        If arrCard.Count Mod 8 = 0 Then
            intMaior = arrCard.Count / 8
        Else
            intMaior = (arrCard.Count \ 8) + 1
        End If

        ' Pre-fills the range with every page, e.g. 1 to 3 for 17 cards, before the dialog opens.
        objPrint.PrintDocumentVolanteQuina.PrinterSettings.FromPage = 1
        objPrint.PrintDocumentVolanteQuina.PrinterSettings.ToPage = intMaior

        Do While intOK = 5

            ' Hands the document's settings to the dialog, so its choices start from the
            ' pre-filled range.
            objPrint.PrintDialog1.PrinterSettings = objPrint.PrintDocumentVolanteQuina.PrinterSettings
            ' Any result other than Cancel counts as acceptance; only Cancel is handled
            ' explicitly.
            Select Case objPrint.PrintDialog1.ShowDialog
                Case DialogResult.Cancel
                    'Usuário clicou em Cancelar
                    blnCancelado = True
                    Exit Do
                Case Else

            End Select

            ' The range is kept only if ToPage is not below FromPage and not above intMaior.
            ' Otherwise it is reset to the full range. Example: with 17 cards intMaior is 3, so a
            ' choice of 2 to 5 becomes 1 to 3. The check runs on the document's settings before
            ' the dialog's settings are assigned back.
            If objPrint.PrintDocumentVolanteQuina.PrinterSettings.ToPage >= objPrint.PrintDocumentVolanteQuina.PrinterSettings.FromPage And objPrint.PrintDocumentVolanteQuina.PrinterSettings.ToPage <= intMaior Then
                'ok
            Else
                objPrint.PrintDocumentVolanteQuina.PrinterSettings.FromPage = 1
                objPrint.PrintDocumentVolanteQuina.PrinterSettings.ToPage = intMaior
            End If

            ' Copies the dialog's settings (printer and range) onto the document that will
            ' actually print.
            objPrint.PrintDocumentVolanteQuina.PrinterSettings = objPrint.PrintDialog1.PrinterSettings
            intOK = 10

        Loop

        ' Cancel leaves the method before margins are touched or anything is sent to the printer.
        If blnCancelado Then
            Exit Sub
        End If

        ' With all four margins at 0, the page's MarginBounds cover the whole page area.
        objPrint.PrintDocumentVolanteQuina.DefaultPageSettings.Margins.Left = 0
        objPrint.PrintDocumentVolanteQuina.DefaultPageSettings.Margins.Top = 0
        objPrint.PrintDocumentVolanteQuina.DefaultPageSettings.Margins.Right = 0
        objPrint.PrintDocumentVolanteQuina.DefaultPageSettings.Margins.Bottom = 0

        ' A print failure is reported in a message box that includes the exception text, and the
        ' method then returns normally.
        Try
            objPrint.PrintDocumentVolanteQuina.Print()
        Catch ex As Exception
            MsgBox("Falha ao imprimir volantes." & vbNewLine & "O sistema retornou: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Variant of the slip print that has no Handles clause. It counts 12 cards per page, re-opens
    ''' the dialog until the range fits, and clears the game list when there are no cards.
    ''' </summary>
    Private Sub tstImprimirVolante_Click_OLD(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' When the list is empty, the calculated-games list is cleared, chkTudo is unchecked and
        ' btnCompara is disabled before the user is told to calculate games.
        If arrCard.Count <= 0 Then
            lstJogosCalculados.Items.Clear()
            chkTudo.Checked = False
            btnCompara.Enabled = False
            MsgBox("Escolha as dezenas e clique em -Calcular Jogos- para criar os jogos. ", MsgBoxStyle.Information, "Não há volantes a imprimir...")
            Exit Sub
        End If

        pageNumber = 1

        'Imprimir cartões
        Dim objPrint As New frmPrint
        Dim intOK As Integer = 5
        Dim blnCancelado As Boolean = False
        Dim intMaior As Integer

        ' Here the loop can repeat: each out-of-range choice shows a message and then the print
        ' dialog again.
        Do While intOK = 5

            objPrint.PrintDialog1.PrinterSettings = objPrint.PrintDocumentVolanteQuina.PrinterSettings
            Select Case objPrint.PrintDialog1.ShowDialog
                Case DialogResult.Cancel
                    'Usuário clicou em Cancelar
                    blnCancelado = True
                    Exit Do
                Case Else

            End Select

            'Passar parâmetros ppa PrinterSettings
            objPrint.PrintDocumentVolanteQuina.PrinterSettings = objPrint.PrintDialog1.PrinterSettings

            'Ajustar itens a imprimir
            If arrCard.Count Mod 12 = 0 Then
                ' Ceiling of cards over 12 using integer division; for example, 24 cards give 2
                ' pages and 25 give 3.
                intMaior = arrCard.Count \ 12
            Else
                intMaior = (arrCard.Count \ 12) + 1
            End If

            'validações do intervalo ((s)
            If objPrint.PrintDocumentVolanteQuina.PrinterSettings.FromPage > intMaior Or objPrint.PrintDocumentVolanteQuina.PrinterSettings.ToPage > intMaior Then
                'Cabe,mas precisa alterar
                MsgBox("Corrija Intervalo de impressão. No máximo " & intMaior & " páginas.", MsgBoxStyle.Information, "Página não existe...")
            Else
                ' The loop ends only when neither FromPage nor ToPage exceeds intMaior. With 25
                ' cards, a range of 1 to 4 triggers the message for at most 3 pages and another
                ' pass.
                intOK = 10
            End If
        Loop

        If blnCancelado Then
            Exit Sub
        End If

        ' Page settings come from PageSetupDialog1, which this method never shows, so they are
        ' whatever that dialog already holds.
        objPrint.PrintDocumentVolanteQuina.DefaultPageSettings = objPrint.PageSetupDialog1.PageSettings
        Try
            objPrint.PrintDocumentVolanteQuina.Print()
        Catch ex As Exception
            MsgBox("Falha ao imprimir volantes." & vbNewLine & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Prints the game listing. It sets 50-unit margins, lets the user adjust page setup, fills the
    ''' shared header fields and prints.
    ''' </summary>
    Private Sub mnuImprimirListagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImprimirListagem.Click

        'Se não existir nenhum card para imprimir volantes avise ao usuário para calcular.
        If arrCard.Count <= 0 Then

            Exit Sub

        End If

        Dim objPrint As New frmPrint
        ' Margins are in hundredths of an inch, so 50 is half an inch on every side.
        objPrint.PrintDocumentList.DefaultPageSettings.Margins.Left = 50
        objPrint.PrintDocumentList.DefaultPageSettings.Margins.Right = 50
        objPrint.PrintDocumentList.DefaultPageSettings.Margins.Top = 50
        objPrint.PrintDocumentList.DefaultPageSettings.Margins.Bottom = 50

        ' The page setup dialog starts from the document's defaults, and whatever the user accepts
        ' is copied back below.
        objPrint.PageSetupDialog1.PageSettings = objPrint.PrintDocumentList.DefaultPageSettings
        Select Case objPrint.PageSetupDialog1.ShowDialog
            Case DialogResult.Cancel
                'Usuário clicou em Cancelar
                Exit Sub
            Case Else

        End Select

        objPrint.PrintDocumentList.DefaultPageSettings = objPrint.PageSetupDialog1.PageSettings

        ' These shared fields are set just before Print(). intCountCard returns to 0 for each job,
        ' and the form's caption becomes the criterion text.
        intCountCard = 0
        strTituloJogo = "QuinaMax - Listagem dos jogos"
        strCriterio = Me.Text

        Try
            objPrint.PrintDocumentList.Print()
        Catch ex As Exception
            MsgBox("Falha ao imprimir..." & vbNewLine & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Variant of the listing print that has no Handles clause. It shows the print dialog instead
    ''' of page setup and fills the header through ConfigurarCabecalho.
    ''' </summary>
    Private Sub mnuImprimirListagem_Click_OLD(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Se não existir nenhum card para imprimir volantes avise ao usuário para calcular.
        If arrCard.Count <= 0 Then
            MsgBox("Escolha as dezenas e clique em -Calcular Jogos- para criar os jogos. ", MsgBoxStyle.Information, "Não há jogos a imprimir...")
            lstJogosCalculados.Items.Clear()
            chkTudo.Checked = False
            btnCompara.Enabled = False
            Exit Sub
        End If

        'Imprimir a listagem
        Dim objPrint As New frmPrint

        objPrint.PrintDialog1.PrinterSettings = objPrint.PrintDocumentList.PrinterSettings
        Select Case objPrint.PrintDialog1.ShowDialog
            Case DialogResult.Cancel
                'Usuário clicou em Cancelar
                Exit Sub
            Case Else

        End Select

        objPrint.PrintDocumentList.PrinterSettings = objPrint.PrintDialog1.PrinterSettings

        ' The header is prepared only after the printer choice is accepted, so a Cancel leaves it
        ' untouched.
        ConfigurarCabecalho()

        Try
            objPrint.PrintDocumentList.Print()
        Catch ex As Exception
            MsgBox("Falha ao imprimir..." & vbNewLine & ex.Message)
        End Try

    End Sub

    Private Sub mnuSuporte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSuporte.Click

        ' Shows the same modal dialog as mnuSobre_Click.
        frmSobre.ShowDialog()

    End Sub

    Private Sub mnuTutorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTutorial.Click

        ' TextBox1 only serves as the parent control for the help window. The help file path is
        ' relative rather than built from the startup folder.
        Help.ShowHelp(TextBox1, "ajuda/quinaMax.chm")

    End Sub

    ''' <summary>
    ''' Sets up the hits grid with three columns sized as fractions of the grid's current width. The
    ''' header font is regular and the third column's text is italic.
    ''' </summary>
    Private Sub ConfigurarGridAcerto_MaiorResolucao()

        ' The grid is hidden here, and neither setup routine makes it visible again.
        dvwAcerto.Visible = False

        ' ColumnCount must be set before Columns(0) to Columns(2) are indexed below, or those
        ' indexes would be out of range.
        dvwAcerto.ColumnCount = 3

        ' dgcl refers to the grid's own header style object, so the colour and font changes apply
        ' directly to the grid. Setting dgcl to Nothing only drops the local reference.
        Dim dgcl As DataGridViewCellStyle
        dgcl = dvwAcerto.ColumnHeadersDefaultCellStyle
        dgcl.BackColor = Color.Honeydew
        dgcl.ForeColor = Color.Black
        dgcl.Font = New Font(dvwAcerto.Font, FontStyle.Regular)
        dgcl = Nothing

        With dvwAcerto
            .Name = "dvwacerto"

            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .CellBorderStyle = DataGridViewCellBorderStyle.Single

            .RowHeadersVisible = False
            .AllowUserToResizeColumns = False
            .RowsDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(0).Name = "Sorteio"
            .Columns(1).Name = "Acertos"
            .Columns(2).Name = "Dezenas"

            ' Widths are 20, 25 and 50 percent of the width at call time; for a 400-pixel grid
            ' that gives 80, 100 and 200. Later resizes do not recompute them.
            .Columns(0).Width = CInt(dvwAcerto.Width * 0.2)
            .Columns(1).Width = CInt(dvwAcerto.Width * 0.25)
            .Columns(2).Width = CInt(dvwAcerto.Width * 0.5)

            .Columns(2).DefaultCellStyle.Font = New Font(dvwAcerto.DefaultCellStyle.Font, FontStyle.Italic)

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .Dock = DockStyle.None

        End With

        ' Some of these repeat settings from the With block. Where they differ, such as
        ' AutoSizeRowsMode becoming None, the later assignment is the one that stays.
        dvwAcerto.AllowUserToAddRows = False 'não aceita adição de uma nova linha
        dvwAcerto.AllowUserToDeleteRows = False 'não aceita exclusão de linha
        dvwAcerto.ReadOnly = True 'não aceita edição na linha
        dvwAcerto.SelectionMode = DataGridViewSelectionMode.FullRowSelect 'Seleciona inteiramente a linha
        dvwAcerto.MultiSelect = False 'não aceita seleção de várias linhas para deleção, por ex
        dvwAcerto.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        dvwAcerto.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dvwAcerto.AllowUserToResizeRows = False
        dvwAcerto.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
        dvwAcerto.RowHeadersDefaultCellStyle.BackColor = Color.Black

    End Sub

    ''' <summary>
    ''' Standard version of the hits grid setup, with a bold header font and no fixed column widths.
    ''' Only the first two columns are centred.
    ''' </summary>
    Private Sub ConfigurarGridAcerto()

        dvwAcerto.Visible = False

        dvwAcerto.ColumnCount = 3

        Dim dgcl As DataGridViewCellStyle
        dgcl = dvwAcerto.ColumnHeadersDefaultCellStyle
        dgcl.BackColor = Color.Honeydew
        dgcl.ForeColor = Color.Black
        dgcl.Font = New Font(dvwAcerto.Font, FontStyle.Bold)
        dgcl = Nothing

        With dvwAcerto
            .Name = "dvwacerto"

            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .CellBorderStyle = DataGridViewCellBorderStyle.Single

            .RowHeadersVisible = False

            .Columns(0).Name = "Sorteio"
            .Columns(1).Name = "Acertos"
            .Columns(2).Name = "Dezenas"

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .Dock = DockStyle.None

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With

        dvwAcerto.AllowUserToAddRows = False 'não aceita adição de uma nova linha
        dvwAcerto.AllowUserToDeleteRows = False 'não aceita exclusão de linha
        dvwAcerto.ReadOnly = True 'não aceita edição na linha
        dvwAcerto.SelectionMode = DataGridViewSelectionMode.FullRowSelect 'Seleciona inteiramente a linha
        dvwAcerto.MultiSelect = False 'não aceita seleção de várias linhas para deleção, por ex
        dvwAcerto.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        dvwAcerto.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dvwAcerto.AllowUserToResizeRows = False
        dvwAcerto.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
        dvwAcerto.RowHeadersDefaultCellStyle.BackColor = Color.Black

    End Sub

    ''' <summary>
    ''' Sets up the results grid with five columns at 15, 20, 30, 15 and 15 percent of its width.
    ''' Every column is centred, the numbers column is italic, and sorting is left to code.
    ''' </summary>
    Private Sub ConfigurarGridResultado_MaiorResolucao()

        dgvResultado.ColumnCount = 5

        Dim dgcl As DataGridViewCellStyle
        dgcl = dgvResultado.ColumnHeadersDefaultCellStyle
        dgcl.BackColor = Color.DarkBlue
        dgcl.ForeColor = Color.White
        dgcl = Nothing

        With dgvResultado
            .RowHeadersVisible = False 'não traz seleção de linhas

            .Columns(0).Name = "Sorteio"
            .Columns(1).Name = "Data"
            .Columns(2).Name = "  Dezenas"
            .Columns(3).Name = "/Linha"
            .Columns(4).Name = "/Coluna"

            .Columns(0).Width = CInt(dgvResultado.Width * 0.15)
            .Columns(1).Width = CInt(dgvResultado.Width * 0.2)
            .Columns(2).Width = CInt(dgvResultado.Width * 0.3)
            .Columns(3).Width = CInt(dgvResultado.Width * 0.15)
            .Columns(4).Width = CInt(dgvResultado.Width * 0.15)

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(2).DefaultCellStyle.Font = New Font(dgvResultado.DefaultCellStyle.Font, FontStyle.Italic)

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False

            ' Programmatic sort mode means a header click sorts nothing by itself; any sorting
            ' must be started from code.
            .Columns(0).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(1).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(2).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(3).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(4).SortMode = DataGridViewColumnSortMode.Programmatic

            ' A white selection background means a selected row stands out only through its dark
            ' green text.
            .DefaultCellStyle.SelectionBackColor = Color.White 'Possível modificação
            .DefaultCellStyle.SelectionForeColor = Color.DarkGreen 'Possível modificação

            ' This line targets dvwAcerto by name, not the With target, so it changes the hits
            ' grid.
            dvwAcerto.RowHeadersDefaultCellStyle.SelectionBackColor = Color.Empty

        End With

    End Sub

    ''' <summary>
    ''' Standard version of the results grid with a bold header. Columns 3 and 4 keep the default
    ''' sort mode of text box columns, so the grid sorts them automatically on a header click.
    ''' </summary>
    Private Sub ConfigurarGridResultado()

        dgvResultado.ColumnCount = 5

        Dim dgcl As DataGridViewCellStyle
        dgcl = dgvResultado.ColumnHeadersDefaultCellStyle
        dgcl.BackColor = Color.DarkBlue
        dgcl.ForeColor = Color.White
        dgcl.Font = New Font(dgvResultado.Font, FontStyle.Bold)
        dgcl = Nothing

        With dgvResultado
            .RowHeadersVisible = False 'não traz seleção de linhas

            .Columns(0).Name = "Sorteio"
            .Columns(1).Name = "Data"
            .Columns(2).Name = "Dezenas"
            .Columns(3).Name = "/Linha"
            .Columns(4).Name = "/Coluna"

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False

            .Columns(0).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(1).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(2).SortMode = DataGridViewColumnSortMode.Programmatic

        End With


    End Sub

    ''' <summary>
    ''' Highlights in pnlN each number found in arrNumFromPrognostico, then resets the chosen
    ''' numbers, cards, results and hit counters.
    ''' </summary>
    Public Sub PreencherDezenasFromPrognostico()

        'Obs: Esta sub é invocada somente por dois procedimentos
        '     a) Quando o usuário informa um nome de arquivo para leitura (Prognóstico)
        '     b) Clicando no botão Util da janela Indexar, utilizado no caso de edição.

        Dim intTotalNumPrognostico As Integer = arrNumFromPrognostico.Count '60 ou 70

        ' The count goes both to the label and to intTN, which is shared form state.
        lblNum.Text = Convert.ToString(intTotalNumPrognostico)
        intTN = intTotalNumPrognostico

        Dim obj As TextBox
        Dim strStrArray As String
        Dim intConta As Integer

        'Popular de acordo com o número de itens do array
        For Each obj In pnlN.Controls
            ' Every box is first reset to white, so only matches end up highlighted in black.
            obj.BackColor = Color.White
            obj.ForeColor = Color.Black

            For intConta = 0 To intTotalNumPrognostico - 1 'Do primeiro ao último.
                strStrArray = arrNumFromPrognostico(intConta).ToString

                ' Matching compares text exactly, so a box showing "07" matches the entry "07" but
                ' not "7".
                If strStrArray = obj.Text Then
                    obj.BackColor = Color.Black
                    obj.ForeColor = Color.White

                    ' Leaves only the inner loop once a match is found; the outer loop continues
                    ' with the next box.
                    Exit For
                End If
            Next

        Next

        ' From here on the previous game state is wiped. Because arrCard is emptied, the print
        ' handlers will exit early until new cards are calculated.
        lblTotal.Text = ""
        lblValorTotal.Text = ""

        '.- Limpar array de dezenas: uma vez que foram escolhidas ao clicar no botão sair.
        arrNum.Clear()
        'Limpar array de cards
        arrCard.Clear()

        lstJogosCalculados.Items.Clear()
        chkTudo.Checked = False
        btnCompara.Enabled = False

        'Se o usário fez uma escolha de uma QUINA então reseta o rdAQuina
        rdAQuina.Checked = True 'Default para Quina.

        'Limpar array de números sorteados
        arrQuina.Clear()
        arrQuadra.Clear()
        arrTerno.Clear()

        'Apagar da DataGridView anteriores
        dvwAcerto.Rows.Clear()
        ' With the grid rows cleared, txtAcerto is shown again in their place.
        txtAcerto.Visible = True

        lblTerno.Text = ""
        lblQuadra.Text = ""
        lblQuina.Text = ""

    End Sub

    ''' <summary>
    ''' Opens the bet value dialog modally; the main form waits until it closes.
    ''' </summary>
    Private Sub mnuValorJogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuValorJogo.Click

        'Apresentar a janela que o usário pode escolher os valores de
        'cada preço de aposta. 
        frmValorAposta.ShowDialog()

    End Sub

    ''' <summary>
    ''' Variant of the game loader without a Handles clause. It reads two lines from a chosen file:
    ''' the first holds a "quina" prefix followed by two-character numbers, and the second holds up
    ''' to two fixed numbers.
    ''' </summary>
    Private Sub mnuAbrirJogo_Click_OLD(ByVal sender As System.Object, ByVal e As System.EventArgs)

        '= Ler arquivo de jogos "Meus jogos"

        arrNumFromPrognostico.Clear()

        'Estabelecer diretório padrão
        Dim strDir As String = Application.StartupPath

        ' The file dialog opens in a "Meus Jogos" folder under the application's startup folder.
        strDir += "\Meus Jogos"

        Dim intCounter As Integer
        Dim intIdxLength As Integer
        Dim intcontando As Integer

        Dim strPosicaoExtension As String = String.Empty
        Dim blnOk As Boolean = False
        Dim blnErros_1 As Boolean = False
        Dim blnErros As Boolean = False
        Dim strLeitura As String
        Dim strDezenas As String
        Dim strTemp As String
        Dim strArquivoLocal As String = String.Empty
        Dim blnOK2 As Boolean = False

        Do While blnOK2 = False

            Dim openFD As New OpenFileDialog
            openFD.Filter = "Arquivos de jogos da Quina(*.qna)|*.qna"
            openFD.Title = "Abrir jogo da Quina..."

            openFD.InitialDirectory = strDir
            ' The dialog does not check that the file exists, so the loop checks it, shows a
            ' message and asks again.
            openFD.CheckFileExists = False

            If openFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                If openFD.FileName.Length > 0 Then
                    strArquivoLocal = openFD.FileName

                    If Not File.Exists(strArquivoLocal) Then
                        MsgBox("Arquivo não existe!!!", MsgBoxStyle.Critical, "Arquivo inválido...")
                        blnOK2 = False
                    Else
                        ' Both branches set blnOK2 to True, so any existing file is accepted
                        ' whatever its last three characters.
                        strPosicaoExtension = openFD.FileName.Substring(openFD.FileName.Length - 3)

                        If strPosicaoExtension = "qna" Then
                            blnOK2 = True
                        Else
                            blnOK2 = True
                        End If
                    End If
                Else
                    blnOK2 = False
                End If
            Else
                ' On Cancel, the only state already changed is arrNumFromPrognostico, which was
                ' cleared at the start.
                blnOK2 = True
                Exit Sub
            End If

        Loop

        Dim idxTXT As StreamReader

        Try
            ' The file is read with the system's default encoding, with no byte-order-mark
            ' detection.
            idxTXT = New StreamReader(strArquivoLocal, System.Text.Encoding.Default, False) 'File Open as read
        Catch ex As Exception
            MsgBox("Arquivo não localizado!", MsgBoxStyle.Information, "Erro...")
            Exit Sub
        End Try

        Dim strLS As String = String.Empty
        Dim strTotal As String = String.Empty

        ' A missing or unreadable line becomes an empty string, so a one-line file loads numbers
        ' but no fixed numbers.
        Try
            strLS = idxTXT.ReadLine
            If strLS Is Nothing Then
                strLS = String.Empty
            End If
        Catch ex As Exception
            strLS = String.Empty
        End Try

        Try
            strTotal = idxTXT.ReadLine
            If strTotal Is Nothing Then
                strTotal = String.Empty
            End If
        Catch ex As Exception
            strTotal = String.Empty
        End Try

        ' Only the first two lines are read; the file is closed before any parsing.
        idxTXT.Close()

        '%% Processando as linhas lidas

        intcontando = strLS.Length

        If Trim$(strLS) = "" Then
            blnErros = True
        End If

        ' The first line must be at least five characters and start with lowercase "quina"; the
        ' comparison is case-sensitive.
        If intcontando >= 5 Then
            Dim strTeste As String = strLS.Substring(0, 5)
            If strTeste <> "quina" Then
                blnErros = True
            End If
        Else
            blnErros = True
        End If

        If blnErros Then
            MsgBox("Arquivo de jogo da Quina parece corrompido!" & vbNewLine & _
            "Não foi possível abri-lo.", MsgBoxStyle.Information, "Arquivo inválido...")

        Else

            'Transportar jogos para quadro de dezenas
            strDezenas = strLS.Substring(5, strLS.Length - 5)

            ' The text after the prefix is cut into two-character pieces, and a trailing odd
            ' character is dropped. For example, "quina05123" yields "05" and "12".
            For intCounter = 0 To strDezenas.Length - 2 Step 2
                strTemp = strDezenas.Substring(intCounter, 2)
                arrNumFromPrognostico.Add(strTemp)
            Next

            'Setar o radiobutton na opção SEM
            rdSem.Checked = True

            'Preencher de acordo
            PreencherDezenasFromPrognostico()

            'Limpar as dezenas Fixas
            txtFixa1.Text = ""
            txtFixa2.Text = ""
            lblFixa.Text = ""

            '%%
            If strTotal.Length >= 2 And strTotal.Length <= 4 Then

                'Popular as dezenas fixas
                Dim arrCollecao As New ArrayList
                Dim strCollecao As String
                Dim intDimensao As Integer
                'Popular a coleção com as dezenas
                For intCounter = 0 To strTotal.Length - 2 Step 2
                    strCollecao = strTotal.Substring(intCounter, 2)
                    arrCollecao.Add(strCollecao)
                Next

                'Criar o array no tamnho da coleção

                intDimensao = arrCollecao.Count
                ' The array is resized to exactly the number of pairs read, i.e. 1 or 2.
                ReDim arrDezFixas(intDimensao - 1)

                'Transferir para o array
                For intIdxLength = 0 To intDimensao - 1
                    arrDezFixas(intIdxLength) = arrCollecao(intIdxLength).ToString
                Next

                'Preencher o campo
                If arrDezFixas.Count > 0 Then
                    lblFixa.Text = arrDezFixas.Count.ToString
                End If

                'Preencher dependendo da quantidade de dezenas Fixas
                Select Case intDimensao - 1

                    ' intDimensao - 1 is 1 for two fixed numbers and 0 for one, which picks how
                    ' many text boxes to fill.
                    Case 1
                        txtFixa1.Text = arrDezFixas(0).ToString
                        txtFixa2.Text = arrDezFixas(1).ToString

                    Case 0
                        'Primeira TXT apenas
                        txtFixa1.Text = arrDezFixas(0).ToString
                End Select

            End If

        End If

    End Sub

    ''' <summary>
    ''' Loads the bet values from the first line of valoresQuina.txt in the startup folder, split on
    ''' "-". A missing file leaves arrValores unchanged.
    ''' </summary>
    Private Sub LerValoresDasApostas_OLD()

        ' O conteúdo do arquivo é 
        ' var1-var2-var3-var4-var5-var6-var7-var8-var9-var10

        Dim strCaminho As String = Application.StartupPath

        strCaminho += "\valoresQuina.txt"

        Dim objValoresDasApostas As New FileInfo(strCaminho)
        If Not objValoresDasApostas.Exists Then Exit Sub

        If objValoresDasApostas.Exists Then

            Dim strReader As StreamReader

            Dim strTemp As String
            Dim idx As Integer

            Try
                strReader = New StreamReader(strCaminho, System.Text.Encoding.Default, False)
                Try
                    strTemp = strReader.ReadLine
                    arrValores = Split(strTemp, "-")

                    ' "1,50-1-2-3-4-5-6-7-8-9-10" splits into 11 parts and is kept as is. Any
                    ' other count blanks the array and puts "1,50" in the first slot.
                    idx = arrValores.Length

                    'Deve ter 11 elementos. Na primeira posição o preço da aposta e nas demais as quantidades de apostas...
                    If idx <> 11 Then
                        'Zerar todos
                        Array.Clear(arrValores, 0, arrValores.Length)
                        'Setar as default para 1,50.
                        arrValores(0) = "1,50"
                    End If

                Catch ex As Exception
                    'Algo de errado aconteceu
                    'Zerar todos
                    Array.Clear(arrValores, 0, arrValores.Length)
                Finally
                    ' The reader is closed whether or not the read and split succeed. The inner
                    ' failure path blanks the array without setting the "1,50" default, unlike the
                    ' outer one.
                    strReader.Close()
                End Try

            Catch ex As Exception
                'Zerar todos
                Array.Clear(arrValores, 0, arrValores.Length)
                'Setar as default para 1,50.
                arrValores(0) = "1,50"
            End Try

        End If

    End Sub

    Private Sub mnuSobre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSobre.Click

        frmSobre.ShowDialog()

    End Sub

    Private Sub mnuLicenca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLicenca.Click

        frmLicenca.ShowDialog()

    End Sub

    ''' <summary>
    ''' Has no Handles clause; when called, it shows frmObterSerial modally.
    ''' </summary>
    Private Sub mnuObterSerial_Click(sender As System.Object, e As System.EventArgs)

        frmObterSerial.ShowDialog()

    End Sub

    Private Sub mnuSerialAtual_Click(sender As System.Object, e As System.EventArgs)

        frmSerialAtual.ShowDialog()

    End Sub

    ''' <summary>
    ''' Adds one to the counter held in strCliqueCalcularJogos and saves it with WriteNTUthorDll
    ''' when ReadNTUthorDll succeeds. For example, a stored "3" becomes "4".
    ''' </summary>
    Private Sub AddClique_NTUthorDll()

        Dim strCaminho As String = System.IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)) & "\ntuthor.dll"
        Dim intCONT As Integer
        Dim blnOK As Boolean

        blnOK = ReadNTUthorDll()

        If Not blnOK Then
            ' When the read fails, the counter is set to one above intCliquesPermitidos and
            ' nothing is written.
            strCliqueCalcularJogos = Convert.ToString(intCliquesPermitidos + 1)
        Else
            ' Convert.ToInt32 turns Nothing into 0 but throws a FormatException for non-numeric
            ' text.
            intCONT = Convert.ToInt32(strCliqueCalcularJogos)
            intCONT = intCONT + 1
            strCliqueCalcularJogos = Convert.ToString(intCONT)
            WriteNTUthorDll(strNumeroInstalacaoQuthor, strCliqueCalcularJogos)
        End If

    End Sub


End Class

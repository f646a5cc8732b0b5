' Covers part of the main form: filling the results grid from fixed-width draw records, saving the
' marked numbers to a .mse file, printing game listings and bet slips, configuring two grids, and
' opening help files and secondary forms. The code shares form-level state: arrResultado with the
' range intSeqInicial..intSeqFinal, the computed games in arrCard and lstJogosCalculados, and the
' number text boxes in pnlN, where a black background marks a number as selected.
' MostrarResultados adds five values per row, so it expects the five columns that
' ConfigurarGridResultado creates. PreencherDezenasFromPrognostico sets the black marking that
' tstSalvar_Click later reads back.
Imports System.Text
Imports System.IO
Imports System.ComponentModel
Imports System.Drawing
Imports System.Data
Imports System.Windows.Forms
Imports System.IO.File

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one grid row per record in arrResultado for the inclusive, 1-based range
    ''' intSeqInicial..intSeqFinal. Each record starts with a draw number of up to four characters,
    ''' ended by a blank. An 18-character block of six two-digit numbers follows, then a
    ''' 10-character date. Example: for "123 05 12 33 04 60 21 ", the draw is "123" and the loop
    ''' stops with intJ = 3. The block is then Substring(4, 18), and the row shows "04 05 12 21 33
    ''' 60".
    ''' </summary>
    Private Sub MostrarResultados()
        Dim intI As Integer
        Dim strLinha As String
        Dim arrDezenas() As Integer
        Dim arrCriterio As Array
        Dim intD1, intD2, intD3, intD4, intD5, intD6, intJ As Integer
        Dim strColuna, strData, strDezenas, strD1, strD2, strD3, strD4, strD5, strD6, strLinhaCol, strSorteio, strChar As String
        ' With no records loaded, both bounds are reset to 0 and the grid is left as it is.
        If arrResultado.Length <= 0 Then
            intSeqFinal = 0
            intSeqInicial = 0
        Else
            strLinha = ""
            ' The 1-based sequence numbers are shifted by one to index the zero-based array.
            For intI = intSeqInicial - 1 To intSeqFinal - 1
                strLinha = CStr(arrResultado.GetValue(intI))
                strSorteio = ""
                intJ = 0
                ' Collects draw-number characters until the first blank. If all four characters
                ' are non-blank, the loop runs to completion and intJ ends at 4. In that case the
                ' number block is read from offset 5, so a four-digit draw still needs a separator
                ' after it.
                For intJ = 0 To 3
                    strChar = Trim(strLinha.Substring(intJ, 1))
                    If strChar = "" Then
                        Exit For
                    End If
                    strSorteio &= strChar
                Next intJ
                ' The block starts one character after the separator. Each number sits at a
                ' multiple of 3 inside it, because two digits plus one separator take three
                ' characters.
                strDezenas = strLinha.Substring(intJ + 1, 18)
                intD1 = Integer.Parse(strDezenas.Substring(0, 2))
                intD2 = Integer.Parse(strDezenas.Substring(3, 2))
                intD3 = Integer.Parse(strDezenas.Substring(6, 2))
                intD4 = Integer.Parse(strDezenas.Substring(9, 2))
                intD5 = Integer.Parse(strDezenas.Substring(12, 2))
                intD6 = Integer.Parse(strDezenas.Substring(15, 2))
                arrDezenas = New Integer() {intD1, intD2, intD3, intD4, intD5, intD6}
                ' Sorting puts the numbers in ascending order, both for display and for the string
                ' passed to the criteria lookup.
                Array.Sort(arrDezenas)
                ' The "0#" format pads single digits, so 4 becomes "04". This keeps every number
                ' two characters wide in the grid.
                strD1 = Format(CInt(arrDezenas.GetValue(0)), "0#")
                strD2 = Format(CInt(arrDezenas.GetValue(1)), "0#")
                strD3 = Format(CInt(arrDezenas.GetValue(2)), "0#")
                strD4 = Format(CInt(arrDezenas.GetValue(3)), "0#")
                strD5 = Format(CInt(arrDezenas.GetValue(4)), "0#")
                strD6 = Format(CInt(arrDezenas.GetValue(5)), "0#")
                strDezenas = strD1 & " " & strD2 & " " & strD3 & " " & strD4 & " " & strD5 & " " & strD6
                ' The date begins right after the 18-character block, at intJ + 19.
                strData = strLinha.Substring(intJ + 19, 10)
                ' The first two elements of the returned array fill the /Linha and /Coluna
                ' columns.
                arrCriterio = CriterioDeAcertoDoResultadoNew(strDezenas)
                strLinhaCol = ""
                strColuna = ""
                strLinhaCol = CStr(arrCriterio.GetValue(0))
                strColuna = CStr(arrCriterio.GetValue(1))
                ' The value order must match the column order that ConfigurarGridResultado sets
                ' up.
                dgvResultado.Rows.Add(strSorteio, strData, strDezenas, strLinhaCol, strColuna)
            Next intI
            ' Shows the last sequence number that was loaded, not the count of rows.
            lblRes.Text = CStr(intSeqFinal)
        End If
    End Sub

#Region "Menus"

    Private Sub btnCriterio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCriterio.Click
        ' Opens the criteria help file with the form as the parent.
        Help.ShowHelp(Me, "megaCriterio.chm")

    End Sub

    Private Sub tstSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstSair.Click
        Me.Close()
    End Sub

    Private Sub tstAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Help.ShowHelp(Me.TextBox1, "megamax.chm")

    End Sub

    Private Sub tstEstatistica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A minimized statistics window is restored; otherwise it is shown, which also brings a
        ' hidden one back.
        If frmEstatisticas.WindowState = FormWindowState.Minimized Then
            frmEstatisticas.WindowState = FormWindowState.Normal
        Else
            frmEstatisticas.Show()
        End If
    End Sub

    ''' <summary>
    ''' Saves the currently marked numbers as a single line in a .mse file. Both the toolbar button
    ''' and the menu item run this handler.
    ''' </summary>
    Private Sub tstSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstSalvar.Click, mnuSalvarJogo.Click
        Dim colDezenas As New ArrayList, intI As Integer
        Dim txtDezena As New TextBox
        ' A black background is how the panel marks a selected number. The loop variable is typed
        ' TextBox, so pnlN must contain only text boxes or the cast fails.
        For Each txtDezena In pnlN.Controls
            If txtDezena.BackColor.Equals(Color.Black) Then
                colDezenas.Add(txtDezena.Text)
            End If
        Next
        ' The saved line is "megasena" followed by the number texts with no separators. Example:
        ' marked 05, 12, 33, 04, 60, 21 gives "megasena051233046021".
        Dim str As String = "megasena"
        Dim msg As String = "Selecione 6 ou mais dezenas."
        ' Fewer than six marked numbers stops here with a message, and no dialog or file is
        ' created.
        If colDezenas.Count < 6 Then
            MsgBox(msg, MsgBoxStyle.Information, "Salvar...")
            Exit Sub
        End If

        For intI = 0 To colDezenas.Count - 1
            str &= CStr(colDezenas(intI))
        Next intI
        '----------SALVAR COM PRIMEIRO ARQUIVO
        Dim strPathDir As String = Application.StartupPath
        ' Tries to create the "Meus Jogos" folder under the startup path. Any failure is
        ' swallowed, and the dialog below then falls back to the application folder.
        If My.Computer.FileSystem.DirectoryExists(strPathDir & "\Meus Jogos") = True Then

        Else
            Try
                My.Computer.FileSystem.CreateDirectory(strPathDir & "\Meus Jogos")
            Catch SomeExceptionObject As Exception

            End Try
        End If
        Dim strSelFile As String = ""
        Dim bolFlagSave As Boolean = False
        Dim bolFlagSel As Boolean = False
        ' Repeats the save dialog until a file name is confirmed. Cancelling the dialog leaves the
        ' method without saving. Refusing to overwrite an existing file opens the dialog again.
        Do Until bolFlagSel
            Dim sa As New SaveFileDialog
            sa.Filter = "Jogos da megasena(*.mse)|*.mse"
            sa.Title = "Salvar jogo da Megasena"
            If My.Computer.FileSystem.DirectoryExists(strPathDir & "\Meus Jogos") = True Then
                sa.InitialDirectory = strPathApp & "\Meus Jogos"
            Else
                sa.InitialDirectory = strPathApp
            End If

            ' The built-in overwrite prompt is turned off because the loop asks its own question
            ' with OK/Cancel.
            sa.OverwritePrompt = False
            If sa.ShowDialog = DialogResult.OK Then
                If sa.FileName.Length > 0 Then
                    strSelFile = sa.FileName
                    Dim fi As New IO.FileInfo(strSelFile)
                    If fi.Exists Then
                        Dim text As String = strSelFile & vbCrLf & " já existe!!!" & vbCrLf & "O arquivo será sobreescrito."
                        Dim ans As MsgBoxResult
                        ans = MsgBox(text, MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, "O Arquivo já existe...")
                        If ans = MsgBoxResult.Ok Then
                            bolFlagSel = True
                        Else
                            bolFlagSel = False

                        End If

                    Else
                        bolFlagSel = True
                    End If
                Else
                    bolFlagSel = False
                End If
            Else
                Exit Sub
            End If
        Loop

        '-----------------------

        Try
            ' FileMode.Create truncates an existing file. That is why overwriting is confirmed
            ' first.
            Dim fs As New IO.FileStream(strSelFile, IO.FileMode.Create, IO.FileAccess.Write)
            Try
                ' Encoding.Default writes in the system's ANSI code page rather than UTF-8.
                Dim sw As New StreamWriter(fs, Encoding.Default)
                Try
                    sw.WriteLine(str)
                    sw.Close()
                Catch ex As Exception
                    MsgBox("Jogo não foi gravado." & vbCrLf & "O sistema retornou: " & ex.Message, MsgBoxStyle.Critical, "ERRO...")
                    Exit Sub
                Finally
                    ' The stream and writer are closed in every case. Any error from opening,
                    ' writing or closing is reported with the system message, and the method then
                    ' ends before the success message.
                    fs.Close()
                    sw.Close()
                End Try

            Catch ex As Exception
                MsgBox("Jogo não foi gravado." & vbCrLf & "O sistema retornou: " & ex.Message, MsgBoxStyle.Critical, "ERRO...")
                Exit Sub
            End Try
        Catch ex As Exception
            MsgBox("Jogo não foi gravado." & vbCrLf & "O sistema retornou: " & ex.Message, MsgBoxStyle.Critical, "ERRO...")
            Exit Sub
        End Try
        MsgBox("Jogo da mega-sena salvo com sucesso!", MsgBoxStyle.Information, "Jogo salvo...")

    End Sub
    ''' <summary>
    ''' Writes the older format: a header line followed by one line per computed game from arrCard.
    ''' The header is "megasena", then the arrNum values, "-", totalJogos, "-", and a criteria code.
    ''' This method has no Handles clause.
    ''' </summary>
    Private Sub tstSalvar_ClickOLD(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strJogo As String = "megasena"

        Dim strError As String = "Escolha 6 ou mais dezenas e clique -CalcularJogos-." & vbCrLf & _
                                 "Após o cálculo, clique -Salvar-." & vbCrLf & _
                                 "Serão gravadas as dezenas escolhidas, os jogos calculados e critérios selecionados."

        Dim intI As Integer = 0
        Dim strCriterio As String
        Dim strFile As String
        Dim strSelFile As String = ""
        Dim bolFlagSave As Boolean = False
        Dim bolFlagSel As Boolean = False
        ' Saving needs computed games both in the list box and in arrCard, and at least six chosen
        ' numbers in arrNum.
        If lstJogosCalculados.Items.Count < 1 Or arrCard.Count < 1 Then
            MsgBox(strError, MsgBoxStyle.Information, "Para salvar seu jogo...")
            Exit Sub
        End If
        intI = 0
        strFile = ""
        intI = arrNum.Count
        If intI < 6 Then
            MsgBox(strError, MsgBoxStyle.Information, "Para salvar seu jogo...")
            Exit Sub
        End If
        For intI = 0 To arrNum.Count - 1
            strJogo &= CStr(arrNum(intI))
        Next intI
        strJogo &= "-"
        strJogo &= totalJogos & "-"
        ' The criteria code is "10" for Sena or "01" for Quina, followed by one digit from 0 to 4
        ' for the distribution option. Example: Sena with rdUmaDuas gives "103". With no prize
        ' option checked, only the digit is written.
        strCriterio = ""
        If rdSena.Checked = True Then
            strCriterio = "10"
        ElseIf rdQuina.Checked = True Then
            strCriterio = "01"
        End If

        If rdTodas.Checked = True Then
            strCriterio &= "0"
        ElseIf rdUmaUma.Checked = True Then
            strCriterio &= "1"
        ElseIf rdDuasUma.Checked = True Then
            strCriterio &= "2"
        ElseIf rdUmaDuas.Checked = True Then
            strCriterio &= "3"
        ElseIf rdDuasDuas.Checked = True Then
            strCriterio &= "4"
        End If

        strJogo &= strCriterio
        ' Uses the same confirm-or-reopen loop as tstSalvar_Click, starting in strPathApp.
        Do Until bolFlagSel
            Dim sa As New SaveFileDialog
            sa.Filter = "Jogos da megasena(*.mse)|*.mse"
            sa.Title = "Salvar jogo da Megasena"
            sa.InitialDirectory = strPathApp
            sa.OverwritePrompt = False
            If sa.ShowDialog = DialogResult.OK Then
                If sa.FileName.Length > 0 Then
                    strSelFile = sa.FileName
                    Dim fi As New IO.FileInfo(strSelFile)
                    If fi.Exists Then
                        Dim text As String = strSelFile & vbCrLf & " já existe!!!" & vbCrLf & "O arquivo será sobreescrito."
                        Dim ans As MsgBoxResult
                        ans = MsgBox(text, MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, "O Arquivo já existe...")
                        If ans = MsgBoxResult.Ok Then
                            bolFlagSel = True
                        Else
                            bolFlagSel = False

                        End If

                    Else
                        bolFlagSel = True
                    End If
                Else
                    bolFlagSel = False
                End If
            Else
                Exit Sub
            End If
        Loop


        Try
            Dim fs As New IO.FileStream(strSelFile, IO.FileMode.Create, IO.FileAccess.Write)
            Try
                Dim sw As New StreamWriter(fs, Encoding.Default)
                Try
                    sw.WriteLine(strJogo)
                    ' Each arrCard entry is written as-is on its own line after the header.
                    For intI = 0 To arrCard.Count - 1
                        strJogo = arrCard(intI)
                        sw.WriteLine(strJogo)
                    Next intI
                    sw.Close()
                Catch ex As Exception
                    MsgBox("ERRO GRAVANDO jogos da Megasena: " & vbCrLf & strSelFile & vbCrLf & _
                           ex.Message, MsgBoxStyle.Critical, "ERRO DE GRAVAÇÃO...")
                    Exit Sub
                Finally
                    fs.Close()
                    sw.Close()
                End Try

            Catch ex As Exception
                MsgBox("ERRO GRAVANDO jogos da Megasena: " & vbCrLf & strSelFile & vbCrLf & _
                       ex.Message, MsgBoxStyle.Critical, "ERRO DE GRAVAÇÃO...")
                Exit Sub
            End Try
        Catch ex As Exception
            MsgBox("ERRO GRAVANDO jogos da Megasena: " & vbCrLf & strSelFile & vbCrLf & _
                   ex.Message, MsgBoxStyle.Critical, "ERRO DE GRAVAÇÃO...")
            Exit Sub
        End Try
        MsgBox("Jogos da MegaSena salvos com sucesso!", MsgBoxStyle.Information, "Jogos salvos...")
        Exit Sub

    End Sub

    Private Sub tstAnalise_Click(sender As Object, e As EventArgs)
        '------estudo---------
        Dim intI As Integer
        ' Before the chart is opened, every one of the 60 positions in arrNumModelo is set to 5
        ' and every position in arrNumClones to 0.
        For intI = 0 To 59
            arrNumModelo.SetValue(5, intI)
            arrNumClones.SetValue(0, intI)

        Next intI
        frmChart.ObterPerformance("01")
        frmChart.Show()
    End Sub
    ''' <summary>
    ''' Builds the three-column hit grid and leaves it hidden. It is read-only, with single full-row
    ''' selection and no resizing.
    ''' </summary>
    Private Sub ConfigurarGridAcerto()
        Dim estilo As DataGridViewCellStyle
        dvwAcerto.Visible = False
        dvwAcerto.ColumnCount = 3

        estilo = dvwAcerto.ColumnHeadersDefaultCellStyle
        estilo.BackColor = Color.Honeydew
        estilo.ForeColor = Color.Black

        estilo.Font = New Font(dvwAcerto.Font, FontStyle.Bold)

        With dvwAcerto
            .Name = "dvwacerto"
            ' This AutoSizeRowsMode is overridden later by the None assignment, so rows do not
            ' auto-size.
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .RowHeadersVisible = False
            .Columns(0).Name = "Sorteio"
            .Columns(1).Name = "Acertos"
            .Columns(2).Name = "  Dezenas"

            .Columns(0).Width = 50
            .Columns(1).Width = 50
            .Columns(2).Width = 150
            .Columns(2).DefaultCellStyle.Font = New Font(dvwAcerto.DefaultCellStyle.Font, FontStyle.Italic)


            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .Dock = DockStyle.None

        End With
        dvwAcerto.AllowUserToAddRows = False
        dvwAcerto.AllowUserToDeleteRows = False

        dvwAcerto.ReadOnly = True
        dvwAcerto.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dvwAcerto.MultiSelect = False

        dvwAcerto.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        dvwAcerto.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dvwAcerto.AllowUserToResizeRows = False
        dvwAcerto.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing


        ' A white background with dark green text keeps a selected row readable instead of filling
        ' it with the system highlight.
        dvwAcerto.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        dvwAcerto.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.DarkGreen
        dvwAcerto.RowHeadersDefaultCellStyle.SelectionBackColor = System.Drawing.Color.Empty
        dvwAcerto.RowHeadersDefaultCellStyle.BackColor = Color.Black


    End Sub
    ''' <summary>
    ''' Builds the five-column results grid filled by MostrarResultados.
    ''' </summary>
    Private Sub ConfigurarGridResultado()
        Dim estilo As DataGridViewCellStyle

        dgvResultado.ColumnCount = 5

        estilo = dgvResultado.ColumnHeadersDefaultCellStyle
        estilo.BackColor = Color.DarkBlue
        estilo.ForeColor = Color.White

        estilo.Font = New Font(dgvResultado.Font, FontStyle.Bold)

        With dgvResultado

            .Width = 400
            .RowHeadersVisible = False
            .Columns(0).Name = "Sorteio"
            .Columns(1).Name = "Data"
            .Columns(2).Name = "  Dezenas"
            .Columns(3).Name = "/Linha"
            .Columns(4).Name = "/Coluna"
            .Columns(0).Width = 50
            .Columns(1).Width = 75
            .Columns(2).Width = 120
            .Columns(3).Width = 55
            .Columns(4).Width = 55
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).DefaultCellStyle.Font = New Font(dgvResultado.DefaultCellStyle.Font, FontStyle.Italic)


            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            ' With Programmatic sort mode, clicking a header does not sort on its own; sorting
            ' happens only when code asks for it.
            .Columns(0).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(1).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(2).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(3).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(4).SortMode = DataGridViewColumnSortMode.Programmatic

        End With

    End Sub
    ''' <summary>
    ''' Marks the numbers from arrNumFromPrognostico in the panel and sets the count labels to that
    ''' total. It then clears all previously computed games, prize lists and their labels.
    ''' </summary>
    Public Sub PreencherDezenasFromPrognostico()
        Dim intCount As Integer = arrNumFromPrognostico.Count
        lblNum.Text = Convert.ToString(intCount)
        intTN = intCount


        Dim intParaCorCN, intI As Integer
        Dim str As String
        Dim txtDezena As TextBox
        ' Every box is first reset to white. A box turns black only if its text equals a value's
        ' ToString, so values must be formatted like the box texts; for example, 5 would not match
        ' "05".
        For Each txtDezena In pnlN.Controls
            txtDezena.BackColor = Color.White
            txtDezena.ForeColor = Color.Black
            For intParaCorCN = 0 To intCount - 1
                str = arrNumFromPrognostico(intParaCorCN).ToString
                If str = txtDezena.Text Then
                    txtDezena.BackColor = Color.Black
                    txtDezena.ForeColor = Color.White
                    Exit For
                End If
            Next
        Next
        lblTotal.Text = ""
        lblValorTotal.Text = ""
        arrNum.Clear()
        arrCard.Clear()
        lstJogosCalculados.Items.Clear()
        rdASena.Checked = True
        arrSena.Clear()
        arrQuina.Clear()
        arrQuadra.Clear()
        txtAcerto.Visible = True
        btnListarAcerto.Enabled = False

        arrSena.Clear()
        arrQuina.Clear()
        arrQuadra.Clear()
        lblQuadra.Text = ""
        lblQuina.Text = ""
        lblSena.Text = ""


    End Sub
    ''' <summary>
    ''' Prints the game listing. It needs computed games in arrCard and stops silently if either the
    ''' print dialog or the page setup dialog is cancelled.
    ''' </summary>
    Private Sub mnuImprimirListagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImprimirListagem.Click
        '--------IMPRIME LISTAGEM DE JOGOS
        If arrCard.Count <= 0 Then
            MsgBox("Escolha as dezenas e clique em -Calcular Jogos- para criar os jogos. ", MsgBoxStyle.Information, "Não há jogos a imprimir...")
            lstJogosCalculados.Items.Clear()
            Exit Sub
        End If
        Dim fmPrint As New frmPrint
        ' The dialogs are loaded with the document's current settings, and the user's choices are
        ' copied back afterwards. This lets the document print with what the user picked.
        fmPrint.PrintDialog1.PrinterSettings = fmPrint.PrintDocumentList.PrinterSettings
        Dim dlRes As System.Windows.Forms.DialogResult
        dlRes = fmPrint.PrintDialog1.ShowDialog

        If dlRes = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        fmPrint.PrintDocumentList.PrinterSettings = fmPrint.PrintDialog1.PrinterSettings

        fmPrint.PageSetupDialog1.PageSettings = fmPrint.PrintDocumentList.DefaultPageSettings
        dlRes = fmPrint.PageSetupDialog1.ShowDialog

        If dlRes = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        fmPrint.PrintDocumentList.DefaultPageSettings = fmPrint.PageSetupDialog1.PageSettings

        ' The header is configured after the dialogs and before Print, so it applies to this print
        ' run.
        ConfigurarCabecalho()

        Dim ex As Exception
        Try
            fmPrint.PrintDocumentList.Print()
        Catch ex
            MsgBox("Falha ao imprimir..." & vbCrLf & ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Prints bet slips, 12 games per page, after checking that the requested page range exists.
    ''' </summary>
    Private Sub tstImprimirVolante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstImprimirVolante.Click, mnuImprimirVolante.Click
        '---------IMPRIME VOLANTES
        If arrCard.Count <= 0 Then
            lstJogosCalculados.Items.Clear()
            MsgBox("Escolha as dezenas e clique em -Calcular Jogos- para criar os jogos. ", MsgBoxStyle.Information, "Não há volantes a imprimir...")
            Exit Sub
        End If

        ' Resets the shared page counter so the print run starts at page 1.
        pageNumber = 1
        Dim fmPrint As New frmPrint
        Dim count As Integer = 5

        Dim blnCancel As Boolean = False

        ' count works only as a loop flag: it stays 5 while the range is invalid and becomes 10
        ' once the range is accepted.
        Do While count = 5

            fmPrint.PrintDialog1.PrinterSettings = fmPrint.PrintDocumentVolanteMega.PrinterSettings
            Dim dlRes As System.Windows.Forms.DialogResult
            dlRes = fmPrint.PrintDialog1.ShowDialog


            If dlRes = System.Windows.Forms.DialogResult.Cancel Then
                blnCancel = True
                Exit Do
            End If


            fmPrint.PrintDocumentVolanteMega.PrinterSettings = fmPrint.PrintDialog1.PrinterSettings

            Dim ctPaginas As Integer

            ' The page count is the ceiling of games divided by 12. Example: 25 games give 25 \ 12
            ' = 2 with a remainder, so 3 pages.
            If arrCard.Count Mod 12 = 0 Then
                ctPaginas = arrCard.Count \ 12
            Else
                ctPaginas = arrCard.Count \ 12 + 1
            End If

            ' Too high a From or To page shows the limit and opens the print dialog again.
            ' Cancelling there sets blnCancel and ends the method.
            If (fmPrint.PrintDocumentVolanteMega.PrinterSettings.FromPage > ctPaginas) Or (fmPrint.PrintDocumentVolanteMega.PrinterSettings.ToPage > ctPaginas) Then
                MsgBox("Corrija Intervalo de impressão. No máximo " & CStr(ctPaginas) & " páginas.", MsgBoxStyle.Information, "Página não existe...")

            Else
                count = 10
            End If
        Loop

        If blnCancel Then
            Exit Sub
        End If

        ' Margins are zeroed before page setup, so the dialog starts from zero margins and the
        ' slip layout can use the whole sheet.
        fmPrint.PrintDocumentVolanteMega.DefaultPageSettings.Margins.Left = 0
        fmPrint.PrintDocumentVolanteMega.DefaultPageSettings.Margins.Top = 0
        fmPrint.PrintDocumentVolanteMega.DefaultPageSettings.Margins.Right = 0
        fmPrint.PrintDocumentVolanteMega.DefaultPageSettings.Margins.Bottom = 0

        fmPrint.PageSetupDialog1.PageSettings = fmPrint.PrintDocumentVolanteMega.DefaultPageSettings
        Dim dlRes1 As System.Windows.Forms.DialogResult
        dlRes1 = fmPrint.PageSetupDialog1.ShowDialog
        If dlRes1 = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        fmPrint.PrintDocumentVolanteMega.DefaultPageSettings = fmPrint.PageSetupDialog1.PageSettings
        Dim ex As Exception
        Try
            fmPrint.PrintDocumentVolanteMega.Print()
        Catch ex
            MsgBox("Falha ao imprimir volantes." & vbCrLf & ex.Message)
        End Try
    End Sub
    Private Sub mnuSuporte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSuporte.Click
        ' Opens the about window modally, blocking the main form until it closes.
        frmSobre.ShowDialog()
    End Sub

    Private Sub mnuTutorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTutorial.Click
        ' Opens the same help file as tstAjuda_Click.
        Help.ShowHelp(Me.TextBox1, "megamax.chm")

    End Sub

    Private Sub mnuValorJogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuValorJogo.Click
        ' Opens the bet-value window modally.
        frmValorAposta.ShowDialog()


    End Sub
#End Region
    
End Class

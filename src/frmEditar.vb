''' <summary>
''' Shows numbered draws of five numbers from 1 to 80 in a grid and lets the user append one new
''' draw. Load fills dgvResultado from the text lines in arrResultado. Selecting a row copies its
''' number, date and numbers into lblSorteio, txtDia and txt1 to txt5. btnNovo proposes the next
''' draw number and the next day, then btnSalvar validates, appends the record to this grid and to
''' frmMainFlow's grid, rewrites QuinaResultado.txt and reloads arrResultado from it. The flags
''' editarLoading, cliqueSalvar and novoSorteio decide when the change and selection handlers may
''' touch the fields and buttons.
''' </summary>
Public Class frmEditar
    ''' <summary>
    ''' True only while the Load handler fills the grid, so the TextChanged handlers do not enable
    ''' btnSalvar while the first row's values are copied into the fields.
    ''' </summary>
    Dim editarLoading As Boolean
    ''' <summary>
    ''' novoSorteio is set by btnNovo and is the only way btnSalvar will append a record; picking a
    ''' row or finishing a save clears it. cliqueSalvar is raised around code that selects grid rows
    ''' itself, so SelectionChanged returns early instead of overwriting the fields being edited.
    ''' </summary>
    Dim novoSorteio, cliqueSalvar As Boolean
    ''' <summary>
    ''' Grid index of the row last picked by the user or last appended by btnSalvar.
    ''' </summary>
    Dim indexGridResultado As Integer

    Private Sub frmEditar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgvResultado.Rows.Clear()
        rchResultado.Text = ""
        ' Set before MostrarResultados because each Rows.Add can move the current row and fire
        ' SelectionChanged, which writes txtDia and the number boxes.
        editarLoading = True

        ConfigurarGridResultados()  'Configura as propriedades do GRID
        MostrarResultados()     'Exibe as informações no datagridview
        editarLoading = False

        btnLimpar.Enabled = False


    End Sub

    Private Sub frmEditar_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.MaximumSize = SystemInformation.PrimaryMonitorSize

        ' ColumnCount is set here as well so Columns(0) to Columns(2) exist whenever Resize runs,
        ' including before Load has configured the grid.
        dgvResultado.ColumnCount = 3
        With Me.dgvResultado
            ' The columns take 15%, 25% and 50% of the grid width, leaving the rest free; a grid
            ' 800 pixels wide gets columns of 120, 200 and 400 pixels.
            .Columns(0).Width = Convert.ToInt32((dgvResultado.Width * 0.15))
            .Columns(1).Width = Convert.ToInt32((dgvResultado.Width * 0.25))
            .Columns(2).Width = Convert.ToInt32((dgvResultado.Width * 0.5))
        End With
        ' Screens up to 1024 pixels wide keep 10-point text; any wider primary screen switches the
        ' grid to 12 points.
        dgvResultado.Font = New Font(dgvResultado.Font.FontFamily, 10)
        If SystemInformation.PrimaryMonitorSize.Width <= 1024 Then
        Else
            dgvResultado.Font = New Font(dgvResultado.Font.FontFamily, 12)
        End If
    End Sub

    Private Sub pícCal2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCal2.Click
        pnlCalendario.Visible = True
    End Sub

    Private Sub calendario_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles calendario.DateSelected
        Dim data As Date = e.End
        ' Clicking a single day gives e.Start equal to e.End. The date is written as dd/MM/yyyy,
        ' the 10-character form a saved record needs, and selected so typing replaces it.
        txtDia.Text = Format(e.End, "dd/MM/yyyy")
        txtDia.SelectAll()
        txtDia.SelectionStart = 0
        txtDia.Focus()
    End Sub

    ''' <summary>
    ''' Each line of arrResultado is a fixed-layout record: a draw number of up to four characters,
    ''' a blank, five two-digit numbers with one separator character between them, a blank, and a
    ''' 10-character date. For "123 05 10 01 25 80 dd/MM/yyyy" the number loop stops at the blank
    ''' with m = 3, the numbers come from Substring(4, 15) and the date from Substring(19, 10).
    ''' </summary>
    Private Sub MostrarResultados()
        dgvResultado.Rows.Clear()

        Dim i, wQtde As Integer 'A qtde de elementos possui os numeros e datas dos sorteios
        Dim strSteg, strSorteio, strDezena, strData, strSeq As String
        Dim k, m As Integer

        wQtde = arrResultado.Length
        strSteg = ""
        k = 0
        For i = 0 To wQtde - 1
            strSteg = arrResultado.GetValue(i)
            'Recupera a informacao do vetor
            strSorteio = "" 'Recupera o numero do sorteio
            ' After the loop, m is the index of the first blank, or 4 when four non-blank
            ' characters were read. A line shorter than m + 26 characters (29 for a three-digit
            ' number) is skipped, since the date field would run past its end.
            m = 0
            'Exemplo: SORTEIO == > 001
            For m = 0 To 3
                ' Mid returns "" past the end of the string, so a line shorter than four
                ' characters ends the loop instead of throwing.
                strSeq = Trim(Mid(strSteg, m + 1, 1))
                If strSeq = "" Then
                    Exit For
                Else
                    strSorteio = strSorteio & strSeq
                End If
            Next
            'Exemplo: SORTEIO == > 01

            If Len(strSteg) < m + 26 Then Continue For
            'Recupera as dezenas do sorteio.
            strDezena = Trim(strSteg.Substring(m + 1, 15))
            'REVALIDA AS DEZENAS, ORDENANDO E CORRIGINDO SE PRECISAR. EX: 5 - 10 - 1 - 25 - 80, passa a ficar assim: 01 - 05 - 10 - 25 - 80
            strDezena = ValidaOrdenaDezenas(strDezena)
            ' On success the numbers come back sorted and joined by hyphens, such as
            ' "01-05-10-25-80". On "erro" a message has already been shown, and Return ends the
            ' whole display, so rows after the bad line are not added.
            If strDezena = "erro" Then Return

            'Recuperar a data do sorteio
            strData = strSteg.Substring(m + 16, 10)

            With dgvResultado
                ' Cells go in the column order set by ConfigurarGridResultados: number, date,
                ' numbers.
                .Rows.Add(strSorteio, strData, strDezena)
            End With
        Next

    End Sub

    ''' <summary>
    ''' Same parsing for six numbers from 1 to 60: the numbers come from Substring(m + 1, 18) and
    ''' the date from m + 19. A line too short for these fields makes Substring throw
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub MostrarResultados_MEGA()
        dgvResultado.Rows.Clear()

        Dim i, wQtde As Integer 'A qtde de elementos possui os numeros e datas dos sorteios
        Dim strSteg, strSorteio, strDezena, strData, strSeq As String
        Dim k, m As Integer

        wQtde = arrResultado.Length
        strSteg = ""
        k = 0
        For i = 0 To wQtde - 1
            strSteg = arrResultado.GetValue(i)
            'Recupera a informacao do vetor
            strSorteio = "" 'Recupera o numero do sorteio
            m = 0
            'Exemplo: SORTEIO == > 001
            For m = 0 To 3
                strSeq = Trim(strSteg.Substring(m, 1))
                If strSeq = "" Then
                    Exit For
                Else
                    strSorteio = strSorteio & strSeq
                End If
            Next
            'Exemplo: SORTEIO == > 01

            'Recupera as dezenas do sorteio.
            strDezena = Trim(strSteg.Substring(m + 1, 18))
            'REVALIDA AS DEZENAS, ORDENANDO E CORRIGINDO SE PRECISAR. EX: 5 - 10 - 1 - 25 - 80, passa a ficar assim: 01 - 05 - 10 - 25 - 80
            strDezena = ValidaOrdenaDezenas_MEGA(strDezena)
            If strDezena = "erro" Then Return

            'Recuperar a data do sorteio
            strData = strSteg.Substring(m + 19, 10)

            With dgvResultado
                .Rows.Add(strSorteio, strData, strDezena)
            End With
        Next

    End Sub

    ''' <summary>
    ''' Reads five numbers at offsets 0, 3, 6, 9 and 12, so any one-character separator works. A
    ''' parse failure, a value outside 1 to 80 or a repeated value shows a message box and returns
    ''' "erro". Otherwise the numbers are sorted and joined by hyphens: "05 10 01 25 80" gives
    ''' "01-05-10-25-80".
    ''' </summary>
    Public Function ValidaOrdenaDezenas(ByVal strDezenas As String) As String
        Dim n1, n2, n3, n4, n5 As Integer
        Dim sDez1, sDez2, sDez3, sDez4, sDez5 As String
        Dim erro As Boolean
        Try
            n1 = Integer.Parse(strDezenas.Substring(0, 2))
            n2 = Integer.Parse(strDezenas.Substring(3, 2))
            n3 = Integer.Parse(strDezenas.Substring(6, 2))
            n4 = Integer.Parse(strDezenas.Substring(9, 2))
            n5 = Integer.Parse(strDezenas.Substring(12, 2))
        Catch ex As Exception
            ' A string shorter than 14 characters makes Substring throw and ends up here as well.
            erro = True
        End Try

        'Se conseguir fazer tudo isso, significa que o formato ta ok. Dezenas de 01 a 80
        If erro = False Then
            If Not (n1 >= 1 And n1 <= 80) Then
                erro = True
            End If

            If Not (n2 >= 1 And n2 <= 80) Then
                erro = True
            End If

            If Not (n3 >= 1 And n3 <= 80) Then
                erro = True
            End If

            If Not (n4 >= 1 And n4 <= 80) Then
                erro = True
            End If

            If Not (n5 >= 1 And n5 <= 80) Then
                erro = True
            End If
        End If

        If erro = False Then
            ' These ten comparisons cover every pair of the five numbers.
            If (n1 = n2) Or (n1 = n3) Or (n1 = n4) Or (n1 = n5) Then
                erro = True
            End If

            If (n2 = n3) Or (n2 = n4) Or (n2 = n5) Then
                erro = True
            End If

            If (n3 = n4) Or (n3 = n5) Then
                erro = True
            End If

            If (n4 = n5) Then
                erro = True
            End If
        End If

        If erro Then
            MsgBox("Dezenas inválidas. Use de 1 a 80.", MsgBoxStyle.Critical, "Erro...")
            Return "erro"

        Else
            Dim arrDez As Integer() = {n1, n2, n3, n4, n5}
            ' Array.Sort compares integers, so 5 sorts before 10, which a sort on the text would
            ' not do.
            Array.Sort(arrDez)

            ' The "0#" format keeps at least two digits: 5 becomes "05" and 80 stays "80", so the
            ' result always has the 14-character layout.
            sDez1 = Format(CType(arrDez.GetValue(0), Integer), "0#")
            sDez2 = Format(CType(arrDez.GetValue(1), Integer), "0#")
            sDez3 = Format(CType(arrDez.GetValue(2), Integer), "0#")
            sDez4 = Format(CType(arrDez.GetValue(3), Integer), "0#")
            sDez5 = Format(CType(arrDez.GetValue(4), Integer), "0#")

            strDezenas = sDez1 & "-" & sDez2 & "-" & sDez3 & "-" & sDez4 & "-" & sDez5

            Return strDezenas
        End If

    End Function

    ''' <summary>
    ''' Six-number form of ValidaOrdenaDezenas: offsets up to 15 need at least 17 characters, values
    ''' must be 1 to 60, and fifteen pair checks reject repeats. It returns a 17-character
    ''' hyphenated string or "erro".
    ''' </summary>
    Public Function ValidaOrdenaDezenas_MEGA(ByVal strDezenas As String) As String
        Dim n1, n2, n3, n4, n5, n6 As Integer
        Dim sDez1, sDez2, sDez3, sDez4, sDez5, sDez6 As String
        Dim erro As Boolean
        Try
            n1 = Integer.Parse(strDezenas.Substring(0, 2))
            n2 = Integer.Parse(strDezenas.Substring(3, 2))
            n3 = Integer.Parse(strDezenas.Substring(6, 2))
            n4 = Integer.Parse(strDezenas.Substring(9, 2))
            n5 = Integer.Parse(strDezenas.Substring(12, 2))
            n6 = Integer.Parse(strDezenas.Substring(15, 2))
        Catch ex As Exception
            erro = True
        End Try

        'Se conseguir fazer tudo isso, significa que o formato ta ok. Dezenas de 01 a 60
        If erro = False Then
            If Not (n1 >= 1 And n1 <= 60) Then
                erro = True
            End If

            If Not (n2 >= 1 And n2 <= 60) Then
                erro = True
            End If

            If Not (n3 >= 1 And n3 <= 60) Then
                erro = True
            End If

            If Not (n4 >= 1 And n4 <= 60) Then
                erro = True
            End If

            If Not (n5 >= 1 And n5 <= 60) Then
                erro = True
            End If

            If Not (n6 >= 1 And n6 <= 60) Then
                erro = True
            End If
        End If

        If erro = False Then
            If (n1 = n2) Or (n1 = n3) Or (n1 = n4) Or (n1 = n5) Or (n1 = n6) Then
                erro = True
            End If

            If (n2 = n3) Or (n2 = n4) Or (n2 = n5) Or (n2 = n6) Then
                erro = True
            End If

            If (n3 = n4) Or (n3 = n5) Or (n3 = n6) Then
                erro = True
            End If

            If (n4 = n5) Or (n4 = n6) Then
                erro = True
            End If

            If (n5 = n6) Then
                erro = True
            End If
        End If

        If erro Then
            MsgBox("Dezenas inválidas. Use de 1 a 60.", MsgBoxStyle.Critical, "Erro...")
            Return "erro"

        Else
            Dim arrDez As Integer() = {n1, n2, n3, n4, n5, n6}
            Array.Sort(arrDez)

            sDez1 = Format(CType(arrDez.GetValue(0), Integer), "0#")
            sDez2 = Format(CType(arrDez.GetValue(1), Integer), "0#")
            sDez3 = Format(CType(arrDez.GetValue(2), Integer), "0#")
            sDez4 = Format(CType(arrDez.GetValue(3), Integer), "0#")
            sDez5 = Format(CType(arrDez.GetValue(4), Integer), "0#")
            sDez6 = Format(CType(arrDez.GetValue(5), Integer), "0#")

            strDezenas = sDez1 & "-" & sDez2 & "-" & sDez3 & "-" & sDez4 & "-" & sDez5 & "-" & sDez6

            Return strDezenas
        End If

    End Function

    Private Sub ConfigurarGridResultados()
        dgvResultado.ColumnCount = 3

        With Me.dgvResultado.ColumnHeadersDefaultCellStyle
            .BackColor = Color.DarkBlue
            .ForeColor = Color.White
            ' The header font is a bold copy of the grid's current font.
            .Font = New Font(dgvResultado.Font, FontStyle.Bold)
        End With

        With Me.dgvResultado
            .RowHeadersVisible = False

            .Columns(0).Name = "Sorteio"
            .Columns(1).Name = "Data"
            .Columns(2).Name = " Dezenas "

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Configura o Grid para selecionar a Linha Inteira.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect

            ' Configura o Grid para que NAO exiba mais de uma linha selecionada simultaneamente
            .MultiSelect = False

            'cabecalho do grid nao pode ter evento de click
            .Columns(0).SortMode = DataGridViewColumnSortMode.Programmatic
            ' Programmatic mode means a header click never reorders rows, so the grid keeps the
            ' order of the lines in arrResultado and the last row stays the latest draw.
            .Columns(1).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(2).SortMode = DataGridViewColumnSortMode.Programmatic
        End With

    End Sub

    Private Sub picFecharCalendario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFecharCalendario.Click
        pnlCalendario.Visible = False
    End Sub

    Private Sub dgvResultado_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvResultado.SelectionChanged
        ' Disabled first because filling txtDia and the number boxes below fires their TextChanged
        ' handlers, which enable btnSalvar. The closing lines disable it again, so only browsing a
        ' row never leaves Save enabled.
        btnSalvar.Enabled = False
        btnLimpar.Enabled = False

        If cliqueSalvar Then
            Return
        End If

        If dgvResultado.CurrentRow Is Nothing Then
            Return
        End If

        ' Picking an existing row cancels any pending new draw, so btnSalvar will refuse to
        ' append.
        novoSorteio = False
        Dim currentRowIndex As Integer = dgvResultado.CurrentRow.Index
        indexGridResultado = dgvResultado.CurrentRow.Index

        lblSorteio.Text = String.Empty
        If dgvResultado.Rows(currentRowIndex).Cells(0).Value IsNot Nothing Then lblSorteio.Text = dgvResultado.Rows(currentRowIndex).Cells(0).Value.ToString
        txtDia.Text = String.Empty
        ' FormattedValue gives the text as shown in the cell.
        If dgvResultado.Rows(currentRowIndex).Cells(1) IsNot Nothing Then txtDia.Text = dgvResultado.Rows(currentRowIndex).Cells(1).FormattedValue

        'Carrega as dezenas: Caso mude para megasena, alterar a carga do textbox3 e 4
        If dgvResultado.Rows(currentRowIndex).Cells(2) IsNot Nothing Then
            Dim strAux As String = Convert.ToString(dgvResultado.Rows(currentRowIndex).Cells(2).Value)

            ' Loaded rows hold hyphen-separated numbers and newly saved rows hold blank-separated
            ' ones, both 14 characters, and the fixed offsets 0, 3, 6, 9 and 12 read either. A row
            ' of any other length returns here, which skips the disabling at the end.
            If Trim(strAux).Length <> 14 Then
                Return
            End If
            txt1.Text = strAux.Substring(0, 2)
            txt2.Text = strAux.Substring(3, 2)
            txt3.Text = strAux.Substring(6, 2)
            txt4.Text = strAux.Substring(9, 2)
            txt5.Text = strAux.Substring(12, 2)
        End If
        btnSalvar.Enabled = False
        btnLimpar.Enabled = False
    End Sub

    ''' <summary>
    ''' Validates the date and the five numbers, then appends the draw only when btnNovo has set
    ''' novoSorteio.
    ''' </summary>
    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        Dim diaSorteio As Date

        'Validar data
        Try
            ' Date.Parse follows the current culture, and .Date drops any time part. A date later
            ' than today is refused, and a valid one is rewritten as dd/MM/yyyy so the saved
            ' record keeps its 10-character date field.
            diaSorteio = Date.Parse(txtDia.Text).Date
            If diaSorteio > Now.Date Then
                MsgBox("Data inválida. Maior que hoje.", MsgBoxStyle.Information, "Erro...")
                txtDia.Focus()
                txtDia.SelectAll()
                txtDia.SelectionStart = 0
                Return
            End If
            'CONVERTE PARA DATE
            txtDia.Text = Format(diaSorteio, "dd/MM/yyyy")
        Catch exc As Exception
            ' Any text that Date.Parse rejects ends here, with the focus back on txtDia.
            MsgBox("Data inválida. Formato válido: dd/mm/aaaa", MsgBoxStyle.Information, "Erro...")
            txtDia.Focus()
            txtDia.SelectAll()
            txtDia.SelectionStart = 0
            Return
        End Try

        'VALIDAR SE OS TEXTBOXES ESTAO VAZIOS
        If Trim(txt1.Text) = "" Or Trim(txt2.Text) = "" Or Trim(txt3.Text) = "" Or Trim(txt4.Text) = "" Or Trim(txt5.Text) = "" Then
            MsgBox("Preencher dezena(s) em branco.", MsgBoxStyle.Information, "Preencher...")
            txt1.Focus()
            Return
        End If

        'Primeiro adicionando o o zero antes do numero pro caso do usuario inserir as dezenas em qualquer ordem
        If Trim(txt1.Text).Length = 1 Then txt1.Text = "0" & Trim(txt1.Text)
        ' Padding makes "5" and "05" compare as equal in the duplicate check below and gives each
        ' field the two characters that the fixed offsets later rely on.
        If Trim(txt2.Text).Length = 1 Then txt2.Text = "0" & Trim(txt2.Text)
        If Trim(txt3.Text).Length = 1 Then txt3.Text = "0" & Trim(txt3.Text)
        If Trim(txt4.Text).Length = 1 Then txt4.Text = "0" & Trim(txt4.Text)
        If Trim(txt5.Text).Length = 1 Then txt5.Text = "0" & Trim(txt5.Text)

        '----VERIFICAR SE AS DEZENAS SAO IGUAIS-----
        Dim erroControllerText As Boolean

        ' Ten text comparisons cover every pair, which works because all values are now padded to
        ' the same width.
        If txt1.Text = txt2.Text Or txt1.Text = txt3.Text Or txt1.Text = txt4.Text Or txt1.Text = txt5.Text Then erroControllerText = True
        If txt2.Text = txt3.Text Or txt2.Text = txt4.Text Or txt2.Text = txt5.Text Then erroControllerText = True
        If txt3.Text = txt4.Text Or txt3.Text = txt5.Text Then erroControllerText = True
        If txt4.Text = txt5.Text Then erroControllerText = True
        If erroControllerText Then
            MsgBox("Dezenas iguais. Corrija, por favor.", MsgBoxStyle.Information, "Dezenas iguais...")
            txt1.Focus()
            Return
        End If
        '-----

        Dim i As Integer
        ' The 1 to 80 range is checked here so the user gets a specific message, and
        ' ValidaOrdenaDezenas below then cannot return "erro".
        i = Convert.ToInt32(txt1.Text)
        If Not (i >= 1 And i <= 80) Then erroControllerText = True

        i = Convert.ToInt32(txt2.Text)
        If Not (i >= 1 And i <= 80) Then erroControllerText = True

        i = Convert.ToInt32(txt3.Text)
        If Not (i >= 1 And i <= 80) Then erroControllerText = True

        i = Convert.ToInt32(txt4.Text)
        If Not (i >= 1 And i <= 80) Then erroControllerText = True

        i = Convert.ToInt32(txt5.Text)
        If Not (i >= 1 And i <= 80) Then erroControllerText = True

        If erroControllerText Then
            MsgBox("Use dezenas de 1 a 80. Corrija, por favor.", MsgBoxStyle.Information, "Dezenas entre 1 e 80...")
            txt1.Focus()
            Return
        End If

        Dim strSaida, strSaidaCorrigida As String
        ' Blank-joined, for example "25 05 80 10 01", which is 14 characters when each field has
        ' two digits.
        strSaida = txt1.Text & " " & txt2.Text & " " & txt3.Text & " " & txt4.Text & " " & txt5.Text
        'Acima existe a certeza de que os campos foram preenchidos com dados válidos

        strSaidaCorrigida = ValidaOrdenaDezenas(strSaida)
        ' Turns the hyphens back into blanks: "01-05-10-25-80" becomes "01 05 10 25 80", the
        ' layout MostrarResultados expects in the file.
        strSaidaCorrigida = strSaidaCorrigida.Substring(0, 2) & " " & strSaidaCorrigida.Substring(3, 2) & " " & strSaidaCorrigida.Substring(6, 2) & " " & strSaidaCorrigida.Substring(9, 2) & " " & strSaidaCorrigida.Substring(12, 2)

        ' Raised before any row is added or selected, so SelectionChanged leaves the text boxes
        ' alone.
        cliqueSalvar = True

        ' Existing rows are never rewritten; only a draw prepared by btnNovo is saved.
        If Not novoSorteio Then
            btnSalvar.Enabled = False
            btnLimpar.Enabled = False
            MsgBox("Apenas disponível a INCLUSÃO DE NOVOS sorteios." & vbNewLine & "Use um editor de texto para fazer pequenas modificações no arquivo de resultados: QuinaResultado.txt", MsgBoxStyle.Information, "Atenção...")
            cliqueSalvar = False

        ElseIf novoSorteio Then
            ' The new row goes both to this grid and to frmMainFlow.dgvResultado, so the main window
            ' shows it without reloading the file.
            dgvResultado.Rows.Add(lblSorteio.Text, txtDia.Text, strSaidaCorrigida)
            ' The count is taken after the add, so nQtdeRegistros - 1 is the index of the new row.
            Dim nQtdeRegistros As Integer = dgvResultado.Rows.Count

            frmMainFlow.dgvResultado.Rows.Add(lblSorteio.Text, txtDia.Text, strSaidaCorrigida)

            'Repasse as informacoes para o objeto (rchResultado)
            rchResultado.Text = ""
            ' rchResultado is rebuilt from every existing line, then the new record is appended
            ' with its number, a blank, the numbers, a blank and the date, the same layout as the
            ' existing lines.
            Dim j As Integer
            For j = 0 To arrResultado.Length - 1
                rchResultado.AppendText(arrResultado(j).ToString() & vbNewLine)
            Next
            rchResultado.AppendText(lblSorteio.Text & " " & strSaidaCorrigida & " " & txtDia.Text)

            'Salva o arquivo
            Dim StrFileName As String
            StrFileName = Application.StartupPath
            StrFileName = StrFileName & "\QuinaResultado.txt"
            ' Overwrites QuinaResultado.txt in the application folder with the full content as
            ' plain text.
            rchResultado.SaveFile(StrFileName, RichTextBoxStreamType.PlainText)

            'Carrega o Array que servira como consulta da frmResultados
            ReDim arrResultado(-1)
            ' arrResultado is replaced by the saved lines, so the next btnNovo scan sees the new
            ' draw as the last record.
            arrResultado = rchResultado.Lines

            ' The new row is selected while cliqueSalvar is still True, so SelectionChanged does
            ' not reload the fields.
            dgvResultado.Rows(nQtdeRegistros - 1).Cells(0).Selected = True

            novoSorteio = False
            indexGridResultado = nQtdeRegistros - 1

            cliqueSalvar = False
            btnNovo.Enabled = True
            btnLimpar.Enabled = True
            btnSalvar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Proposes the next draw: its number is the last record's number plus one, and its date is the
    ''' last record's date plus one day. It then clears the number boxes and arms btnSalvar.
    ''' </summary>
    Private Sub btnNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        Dim lastRow As Integer = dgvResultado.Rows.Count
        ' The selection moves to the last row with cliqueSalvar raised, so the fields are not
        ' reloaded, and DesselecionarGrid then clears it.
        If lastRow > 0 Then
            cliqueSalvar = True
            dgvResultado.Rows(lastRow - 1).Cells(0).Selected = True
            cliqueSalvar = False
        End If

        DesselecionarGrid(dgvResultado)

        Dim i As Integer
        Dim nQtdeRegistros As Integer = arrResultado.Length
        Dim strConteudo As String = String.Empty
        ' Walks backwards past blank lines, such as one left by a trailing newline, to reach the
        ' last record. At least one non-blank line is needed; with none, strConteudo stays "" and
        ' the Substring below throws.
        For i = nQtdeRegistros - 1 To 0 Step -1
            strConteudo = Convert.ToString(arrResultado(i))
            If Trim(strConteudo) = "" Then
                Continue For
            Else
                Exit For
            End If
        Next
        Dim strSorteio As String = String.Empty
        Dim caractere As String
        Dim j As Integer
        For j = 0 To 3
            ' This reads the draw number the same way MostrarResultados does; j ends at the first
            ' blank.
            caractere = Trim(strConteudo.Substring(j, 1))
            If caractere = "" Then
                Exit For
            Else
                strSorteio = strSorteio & caractere
            End If
        Next
        Dim nSorteio As Integer
        Try
            nSorteio = Integer.Parse(strSorteio)
        Catch ex As Exception
            ' A draw number that is not numeric shows this message and leaves the fields as they
            ' were.
            MsgBox("Arquivo de resultados (QuinaResultado.txt) parece danificado." + vbNewLine + "Abra com um editor de texto. Verifique o sequencial: " + strSorteio, MsgBoxStyle.Information, "Arquivo com erro...")
            Return
        End Try

        ' The date sits at j + 16, as at m + 16 in MostrarResultados. AddDays handles month and
        ' year ends, so the 31st of a month becomes the 1st of the next.
        Dim strData As String = strConteudo.Substring(j + 16, 10)
        Dim dataSorteio As Date = Date.Parse(strData)
        dataSorteio = dataSorteio.AddDays(1)
        txtDia.Text = Format(dataSorteio, "dd/MM/yyyy")

        Dim nSorteioAtual As Integer = 0
        nSorteioAtual = Integer.Parse(strSorteio)
        nSorteioAtual = nSorteioAtual + 1

        lblSorteio.Text = Convert.ToString(nSorteioAtual)

        'VARIAVEL USADA PARA PERMITIR A INCLUSAO DO NOVO SORTEIO
        novoSorteio = True
        ' PerformClick does nothing on a disabled button, so btnLimpar is enabled first. The clear
        ' fires TextChanged, and btnSalvar is then enabled explicitly.
        btnLimpar.Enabled = True
        btnLimpar.PerformClick()
        btnSalvar.Enabled = True
    End Sub

    Private Sub txtDia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDia.TextChanged
        ' Edits made while the form loads do not count as changes.
        If editarLoading Then
            Return
        End If
        btnSalvar.Enabled = True
    End Sub

    Private Sub txt1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt1.KeyDown
        ' Enter moves the focus in a cycle: txt1, txt2, txt3, txt4, txt5 and back to txt1.
        If e.KeyCode = Keys.Enter Then
            txt2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Handled = True discards the key. Codes below 32 are control keys such as Backspace and
    ''' Enter, which pass, while letters and signs are dropped.
    ''' </summary>
    Private Sub txt1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt1.KeyPress, txt2.KeyPress, txt3.KeyPress, txt4.KeyPress, txt5.KeyPress
        'Aceita apenas digitos e teclas de controle
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) < 32)
    End Sub

    Private Sub txt1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt1.TextChanged, txt2.TextChanged, txt3.TextChanged, txt4.TextChanged, txt5.TextChanged
        ' Any typed change to a number makes the entry saveable, although btnSalvar still checks
        ' it in full.
        If editarLoading Then
            Return
        End If
        btnSalvar.Enabled = True
    End Sub

    Private Sub txt2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt3.Focus()
        End If
    End Sub

    Private Sub txt3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt3.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt4.Focus()
        End If
    End Sub

    Private Sub txt4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt4.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt5.Focus()
        End If
    End Sub

    Private Sub txt5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt5.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt1.Focus()
        End If
    End Sub

    Private Sub btnLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpar.Click
        ' Each assignment fires TextChanged, which enables btnSalvar once loading is over.
        txt1.Text = ""
        txt2.Text = ""
        txt3.Text = ""
        txt4.Text = ""
        txt5.Text = ""
        txt1.Focus()
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' GetRowCount with the Selected state counts the selected rows, and each counted row is
    ''' deselected. With MultiSelect off, as ConfigurarGridResultados sets it, the count is at most
    ''' one.
    ''' </summary>
    Sub DesselecionarGrid(ByVal dGrid As DataGridView)
        If dGrid.Rows.Count > 0 Then
            Dim intNumRowsSelected As Integer
            intNumRowsSelected = dGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

            If intNumRowsSelected = 1 Then
                Dim indice As Integer
                indice = dGrid.SelectedRows(0).Index
                dGrid.Rows(indice).Selected = False
            End If
            If intNumRowsSelected > 1 Then
                Dim indice, iRow As Integer

                For iRow = 0 To intNumRowsSelected - 1
                    indice = dGrid.SelectedRows(iRow).Index
                    dGrid.Rows(indice).Selected = False
                Next
            End If
        End If
    End Sub

    Private Sub CopiarBancoDeDados()
        Dim nome As String
        Dim prefixo As String = ""
        Dim overwrote As Boolean = False
        Dim cancel_clicked As Boolean = False
        Dim diretorio_ini As String = Application.StartupPath
        Dim diretorio_origem As String = Application.StartupPath
        Dim nome_inventario As String = String.Empty
        Dim nome_tipi As String

        ' A backup folder under the application folder is created if missing; if that fails, a
        ' message shows the system's text and the copy is abandoned.
        If My.Computer.FileSystem.DirectoryExists(diretorio_ini & "\backup") = False Then
            'Cria o diretorio de backup
            Try
                My.Computer.FileSystem.CreateDirectory(diretorio_ini & "\backup")
            Catch exc As Exception
                MsgBox("Impossível criar diretório de backup." & vbNewLine & "O sistema retornou: " & exc.Message, MsgBoxStyle.Information, "Erro...")
                Return
            End Try
        End If

        ' Repeats until a target path is accepted. The dialog's own overwrite prompt is off and
        ' replaced by an OK/Cancel question, so Cancel on that question reopens the dialog, while
        ' Cancel in the dialog leaves without copying.
        Do While Not overwrote
            ' Use a SaveFileDialog to prompt for a file to copy to.
            Dim file_dlg As New SaveFileDialog()
            file_dlg.Filter = "Banco de dados Access(*.accdb)|*.accdb"
            file_dlg.Title = "Copiar o banco de dados"
            file_dlg.InitialDirectory = diretorio_ini & "\backup"

            Dim ano As String = Format(Now.Date, "dd")
            Dim mes As String = Format(Now.Date, "MM")
            Dim dia As String = Format(Now.Date, "yyyy")

            ' The suggested name is year, month and day joined by underscores, followed by
            ' "_inventario.accdb".
            nome_inventario = dia & "_" & mes & "_" & ano & "_inventario.accdb"
            nome_tipi = dia & "_" & mes & "_" & ano & "_tipi2012basico.accdb"

            file_dlg.FileName = nome_inventario
            file_dlg.OverwritePrompt = False

            If file_dlg.ShowDialog() = DialogResult.OK Then
                If file_dlg.FileName.Length > 0 Then
                    prefixo = file_dlg.FileName
                    Dim file_info As New System.IO.FileInfo(prefixo)

                    If file_info.Exists Then
                        Dim msg As String = _
                            "O arquivo " & prefixo & _
                            " já existe!!!" & vbCrLf & _
                            "Será sobreescrito. Continua??"

                        Dim ans As MsgBoxResult = MsgBox(msg, _
                            MsgBoxStyle.OkCancel Or _
                            MsgBoxStyle.Information, _
                            "Arquivo já existe...")

                        If ans = MsgBoxResult.Ok Then
                            overwrote = True
                        Else
                            overwrote = False 'Reinicia o laco pra pedir outro nome/localizacao pra salvar o arquivo. Isso porque o nome é sugerido com a data do dia
                        End If
                    Else
                        overwrote = True
                    End If
                Else
                    overwrote = False
                End If
            Else
                Return
            End If
        Loop

        Dim nFile As New System.IO.FileInfo(prefixo)
        nome = nFile.DirectoryName
        nome = nome & "\" & nome_tipi

        Dim arquivo_inventario As String
        Dim arquivo_tipi As String

        arquivo_inventario = diretorio_origem & "\inventario.accdb"
        arquivo_tipi = diretorio_origem & "\tipi2012basico.accdb"

        ' Copies inventario.accdb from the application folder to the chosen path, replacing an
        ' existing file, since the user has already confirmed that.
        My.Computer.FileSystem.CopyFile(arquivo_inventario, prefixo, True)
        MsgBox("Banco de dados copiado com sucesso!", MsgBoxStyle.Information, "Dados copiados...")
    End Sub


End Class

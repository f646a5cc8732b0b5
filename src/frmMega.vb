' Sets up and runs a lottery game generator form with a 6×10 grid of toggleable numbers 01–60, six
' two-digit entry boxes, and two grids for results and hits. On load, numbers handed over in
' arrNumFromPrognostico and saved cards in arrCardFromSalvos are applied once and then cleared,
' and the results file is read and organized. Calculating copies the blackened numbers into
' arrNum, then a chain of nested loop procedures enumerates every 6-number (Sena) or 5-number
' (Quina) combination. The loops share their position through the indexZero…indexCinco and
' strZero…strCinco fields, and each finished combination is passed to a CardTest filter that may
' append it to arrCard.
Imports System.Threading

Partial Public Class frmMega
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs before any user interaction, so the shared lists are reset here. The results-file steps
    ''' run last, and returning early on failure leaves the grids configured but unfilled.
    ''' </summary>
    Private Sub frmMega_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim ddd As Integer = 0
        Dim zz, uu, vv As String
        Dim intN As Integer
        Dim abc, lstr As String
        Dim Numb As Integer
        Dim intItem As Integer
        Dim ii, rr, cc, ss As Integer
        Dim jj, xx As String
        Dim txt As TextBox
        Dim bln As Boolean

        'variables
        lblQuadra.Text = ""
        lblQuina.Text = ""
        lblSena.Text = ""
        lblNum.Text = ""
        lblTotal.Text = ""
        lblRes.Text = ""

        intTN = 0
        arrNum.Clear()
        arrCard.Clear()
        lstJogosCalculados.Items.Clear()
        btnListarAcerto.Enabled = False

        lstS = lstJogosCalculados
        lblT = lblTotal

        '60 Dezenas
        For cc = 0 To 5
            ' Each box's number is built from row and column and then shifted by one. For example,
            ' cc=2 and rr=7 give "27", then 28, then "28", so the boxes run from 01 to 60 row by
            ' row.
            For rr = 0 To 9
                txt = New TextBox
                txt.Text = cc & rr
                intN = CInt(txt.Text)
                intN = intN + 1
                txt.Text = Format(intN, "0#")
                txt.Left = rr * txtModelo.Width
                txt.Top = cc * txtModelo.Height
                txt.Width = txtModelo.Width
                txt.TextAlign = HorizontalAlignment.Center
                txt.ReadOnly = True
                txt.Cursor = Cursors.Arrow
                txt.BackColor = Color.White
                'from prognostico
                If arrNumFromPrognostico.Count <= 5 Then
                Else
                    For ii = 0 To arrNumFromPrognostico.Count - 1
                        Numb = CInt(arrNumFromPrognostico(ii))
                        Numb = Numb - 1
                        lstr = Format(Numb, "0#")
                        If lstr = cc & rr Then
                            txt.BackColor = Color.Black
                            txt.ForeColor = Color.White
                            arrNum.Add(txt.Text)
                            intItem = arrNum.Count
                            Exit For
                        End If
                    Next ii
                    ' Overwritten on every pass with the same value, so the label ends up showing
                    ' the count of passed-in numbers.
                    lblNum.Text = Format(arrNumFromPrognostico.Count, "0#")
                End If
                pnlN.Controls.Add(txt)
                AddHandler txt.MouseDown, AddressOf txtNMouseDown
            Next rr
        Next cc
        ' Cleared so that a later load of the form does not mark the same numbers again. intTN
        ' then matches the number of boxes actually blackened.
        arrNumFromPrognostico.Clear()
        intTN = arrNum.Count

        'from carroes salvos
        Dim arrY As ArrayList
        ' Keeps a copy of the marked numbers so arrNum can be rebuilt from it when saved cards are
        ' restored.
        arrY = New ArrayList
        For ii = 0 To arrNum.Count - 1
            jj = Convert.ToString(arrNum(ii))
            arrY.Add(jj)
        Next ii

        If arrCardFromSalvos.Count > 0 Then
            ' The first two characters of strCriterio select Quina when they are "01". The third
            ' character picks one of the four distribution filters, and "0" leaves the radio
            ' buttons as they are.
            uu = strCriterio.Substring(0, 2)
            If uu = "01" Then rdQuina.Checked = True
            vv = strCriterio.Substring(2, 1)
            Select Case vv
                Case "0"
                Case "1" : rdUmaUma.Checked = True
                Case "2" : rdDuasUma.Checked = True
                Case "3" : rdUmaDuas.Checked = True
                Case "4" : rdDuasDuas.Checked = True
                Case Else
            End Select
            arrNum.Clear()
            For ii = 0 To arrY.Count - 1
                xx = Convert.ToString(arrY(ii))
                arrNum.Add(xx)
            Next ii
            For ddd = 0 To arrCardFromSalvos.Count - 1
                ' Each saved card is a run of two-digit pairs, which is shown with separators. For
                ' example, "010203040506" becomes "01 - 02 - 03 - 04 - 05 - 06", while the raw
                ' string goes into arrCard.
                abc = arrCardFromSalvos(ddd)
                zz = abc.Substring(0, 2)
                For ss = 2 To abc.Length - 1 Step 2
                    zz = zz & " - " & abc.Substring(ss, 2)
                Next ss
                lstJogosCalculados.Items.Add(zz)
                arrCard.Add(CStr(arrCardFromSalvos(ddd)))
            Next ddd
            lblTotal.Text = arrCardFromSalvos.Count
            ' Cleared after copying so the saved cards are shown only once.
            arrCardFromSalvos.Clear()
        End If

        'Select Jogos
        For cc = 0 To 5
            ' Six two-digit boxes spaced 32 pixels apart take the drawn numbers used for checking
            ' hits. Their handlers only filter keys and select the existing text.
            txt = New TextBox
            txt.Left = cc * 32
            txt.Top = 0
            txt.Width = txtS.Width
            txt.TextAlign = HorizontalAlignment.Center
            txt.BackColor = Color.White
            txt.MaxLength = 2
            pnlSS.Controls.Add(txt)
            AddHandler txt.KeyPress, AddressOf Me.txtRKeyPress
            AddHandler txt.GotFocus, AddressOf Me.txtRselectAll
            AddHandler txt.MouseDown, AddressOf txtRMouseDown
        Next cc
        'Select Jogos

        'Acerto
        dvwAcerto.Visible = False
        ' The hits grid stays hidden and read-only with single full-row selection. Its selection
        ' colours keep a selected row looking almost unselected apart from the text colour.
        dvwAcerto.ColumnCount = 3

        Dim cellStyle As DataGridViewCellStyle
        cellStyle = dvwAcerto.ColumnHeadersDefaultCellStyle
        cellStyle.BackColor = Color.Honeydew
        cellStyle.ForeColor = Color.Black
        cellStyle.Font = New Font(Me.dvwAcerto.Font, FontStyle.Bold)

        With dvwAcerto
            .Name = "dvwacerto"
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

            .Columns(2).DefaultCellStyle.Font = New Font(Me.dvwAcerto.DefaultCellStyle.Font, FontStyle.Italic)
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
        dvwAcerto.DefaultCellStyle.SelectionBackColor = Color.White
        dvwAcerto.DefaultCellStyle.SelectionForeColor = Color.DarkGreen
        dvwAcerto.RowHeadersDefaultCellStyle.SelectionBackColor = Color.Empty
        dvwAcerto.RowHeadersDefaultCellStyle.BackColor = Color.Black

        'Acerto

        'Modelo da tabela resumo resultados
        dgvResultado.ColumnCount = 5
        Dim cellStyle2 As DataGridViewCellStyle
        cellStyle2 = dgvResultado.ColumnHeadersDefaultCellStyle
        cellStyle2.BackColor = Color.DarkBlue
        cellStyle2.ForeColor = Color.White
        cellStyle2.Font = New Font(Me.dgvResultado.Font, FontStyle.Bold)
        With dgvResultado
            .Width = 400
            .RowHeadersVisible = False
            .Columns(0).Name = "Sorteio"
            .Columns(1).Name = "Data"
            .Columns(2).Name = "  Dezenas"
            .Columns(3).Name = "/Linha"
            .Columns(4).Name = "/Coluna"

            .Columns(0).Width = 45
            .Columns(1).Width = 75
            .Columns(2).Width = 120
            .Columns(3).Width = 55
            .Columns(4).Width = 55

            .Columns(2).DefaultCellStyle.Font = New Font(Me.dgvResultado.DefaultCellStyle.Font, FontStyle.Italic)
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False

            .Columns(0).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(1).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(2).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(3).SortMode = DataGridViewColumnSortMode.Programmatic
            .Columns(4).SortMode = DataGridViewColumnSortMode.Programmatic
        End With

        'Ler Arquivo de Resultados
        bln = LerArquivoResultados()
        If bln = False Then
            Exit Sub
        End If
        'Organizar
        bln = OrganizarResultados()
        If bln = False Then
            Exit Sub
        End If

        Call ObterSeqInicialFinalNew()
        Call MostrarResultados()
    End Sub

    ''' <summary>
    ''' Enter is swallowed and any key other than a digit or Backspace is rejected. An accepted key
    ''' invalidates earlier hit counts, so the hit labels are cleared and listing is disabled until
    ''' hits are recalculated.
    ''' </summary>
    Private Sub txtRKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Dim keyEntered As Char = e.KeyChar
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            Return
        End If
        If Char.IsDigit(keyEntered) Or e.KeyChar = ChrW(Keys.Back) Then
            txtAcerto.Visible = True
            btnListarAcerto.Enabled = False
            lblQuadra.Text = ""
            lblQuina.Text = ""
            lblSena.Text = ""
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtRselectAll(ByVal sender As Object, ByVal e As EventArgs)
        Dim txtR As TextBox = CType(sender, TextBox)
        txtR.SelectAll()
    End Sub

    ''' <summary>
    ''' Mouse-down selects the whole box text, like the focus handler, so typing replaces the
    ''' previous two digits.
    ''' </summary>
    Private Sub txtRMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim txtR As New TextBox
        txtR = CType(sender, TextBox)
        txtR.SelectAll()
    End Sub

    ''' <summary>
    ''' Starts from a cleared state, collects the blackened numbers, and refuses to run with fewer
    ''' than six.
    ''' </summary>
    Private Sub btnCalcular_Click(sender As System.Object, e As System.EventArgs) Handles btnCalcular.Click
        'Limpar variáveis
        Call LimparFrameMega()

        'Guardar Números Selecionados
        Call ObterNumerosSelecionados()
        If arrNum.Count < 6 Then
            MsgBox("Por favor, selecione 6 ou mais Dezenas...", MsgBoxStyle.Information, "Dezenas insuficientes...")
            Exit Sub
        End If

        intTN = arrNum.Count
        ' The value is the index of the deepest loop level. Sena (6 numbers) uses 5 and Quina (5
        ' numbers) uses 4; if neither option is checked, the previous value is kept.
        If rdSena.Checked = True Then
            intFechada = 5
        ElseIf rdQuina.Checked = True Then
            intFechada = 4
        End If
        totalJogos = 0
        fimBar = False
        Cursor.Current = Cursors.WaitCursor
        indexZero = 0

        If barThread Is Thread.CurrentThread Then
            barThread.Join()
        End If

        Call loopZero()

        ' fimBar is set only when the loops stop at the one-million card limit. In that case the
        ' cards are dropped and the frame cleared instead of displayed.
        If fimBar = True Then
            If arrCard.Count > 1000000 Then
                MsgBox("Operação -Calculando Jogos- foi cancelada..." & vbNewLine & "Foi ultrapassado o limite máximo de combinações permitidas: um milhão." & vbNewLine & "Escolha menos dezenas e/ou use um critério que limite o número de combinações.", MsgBoxStyle.Critical, "Cancelando operação...")
                arrCard.Clear()
            Else
                MsgBox("Cancelando operação -Calculando Jogos-...")
            End If
            Call LimparFrameMega()
        ElseIf intFechada = 4 Then
            Call MostrarQuinaFechada()
        ElseIf intFechada = 5 Then
            Call MostrarSenaFechada()
        End If

    End Sub

#Region "Fechada"
    ''' <summary>
    ''' Outermost level of the combination enumeration. Each level takes the element at its index,
    ''' then starts the next level one position further on, so the chosen indices are always
    ''' strictly increasing. With intTN=7 and Sena, this loop runs twice (first number at index 0 or
    ''' 1), producing C(7,6)=7 combinations in total.
    ''' </summary>
    Private Sub loopZero()
        Dim kk As Integer = indexZero
        Dim ii As Integer
        ' The upper bound leaves room for the deeper levels. For Sena with intTN=6, the bound is
        ' 6-1-5=0, so there is a single pass and a single combination.
        For ii = kk To intTN - 1 - intFechada
            strZero = CStr(arrNum(indexZero))
            indexUm = indexZero + 1
            indexZero = indexZero + 1
            Call loopUm()
            totalJogos = arrCard.Count
            ' The limit is checked only after a full first-number branch, so arrCard can exceed
            ' one million before the loop stops.
            If arrCard.Count > 1000000 Then
                fimBar = True
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Second level. Its bound is one higher than the first level's, and kk is the start index set
    ''' by loopZero for this pass.
    ''' </summary>
    Private Sub loopUm()
        Dim kk As Integer = indexUm
        Dim ii As Integer
        For ii = kk To intTN - 1 - (intFechada - 1)
            strUm = CStr(arrNum(indexUm))
            indexDois = indexUm + 1
            indexUm = indexUm + 1
            Call loopDois()
        Next
    End Sub

    Private Sub loopDois()
        Dim kk As Integer = indexDois
        Dim ii As Integer
        For ii = kk To intTN - 1 - (intFechada - 2)
            strDois = CStr(arrNum(indexDois))
            indexTres = indexDois + 1
            indexDois = indexDois + 1
            Call loopTres()
        Next
    End Sub

    Private Sub loopTres()
        Dim kk As Integer = indexTres
        Dim ii As Integer
        For ii = kk To intTN - 1 - (intFechada - 3)
            strTres = CStr(arrNum(indexTres))
            indexQuatro = indexTres + 1
            indexTres = indexTres + 1
            Call loopQuatro()
        Next
    End Sub

    ''' <summary>
    ''' Fifth level. For Quina it is the last level, so it hands the five numbers to the filter
    ''' chosen by the radio buttons; if none is checked, nothing is added. For Sena it sets the
    ''' start of loopCinco and goes one level deeper.
    ''' </summary>
    Private Sub loopQuatro()
        Dim kk As Integer = indexQuatro
        Dim ii As Integer
        ' For Quina the bound reduces to intTN-1, the last element.
        For ii = kk To intTN - 1 - (intFechada - 4)
            strQuatro = CStr(arrNum(indexQuatro))
            If intFechada = 4 Then
                indexQuatro = indexQuatro + 1
                If rdTodas.Checked = True Then
                    Call CardTestQuinaTodas(strZero, strUm, strDois, strTres, strQuatro)
                ElseIf rdUmaUma.Checked = True Then
                    Call CardTestQuinaUmaUma(strZero, strUm, strDois, strTres, strQuatro)
                ElseIf rdDuasUma.Checked = True Then
                    Call CardTestQuinaDuasUma(strZero, strUm, strDois, strTres, strQuatro)
                ElseIf rdUmaDuas.Checked = True Then
                    Call CardTestQuinaUmaDuas(strZero, strUm, strDois, strTres, strQuatro)
                ElseIf rdDuasDuas.Checked = True Then
                    Call CardTestQuinaDuasDuas(strZero, strUm, strDois, strTres, strQuatro)
                End If
            ElseIf intFechada = 5 Then
                indexCinco = indexQuatro + 1
                indexQuatro = indexQuatro + 1
                Call loopCinco()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deepest level for Sena, running to the last selected number. Each six-number combination is
    ''' passed to the filter chosen by the radio buttons.
    ''' </summary>
    Private Sub loopCinco()
        Dim kk As Integer = indexCinco
        Dim ii As Integer
        For ii = kk To intTN - 1 - (0)
            strCinco = CStr(arrNum(indexCinco))
            indexCinco = indexCinco + 1
            If rdTodas.Checked = True Then
                Call CardTestSenaTodas(strZero, strUm, strDois, strTres, strQuatro, strCinco)
            ElseIf rdUmaUma.Checked = True Then
                Call CardTestSenaUmaUma(strZero, strUm, strDois, strTres, strQuatro, strCinco)
            ElseIf rdDuasUma.Checked = True Then
                Call CardTestSenaDuasUma(strZero, strUm, strDois, strTres, strQuatro, strCinco)
            ElseIf rdUmaDuas.Checked = True Then
                Call CardTestSenaUmaDuas(strZero, strUm, strDois, strTres, strQuatro, strCinco)
            ElseIf rdDuasDuas.Checked = True Then
                Call CardTestSenaDuasDuas(strZero, strUm, strDois, strTres, strQuatro, strCinco)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds arrNum from the grid and resets every result list. Numbers are collected in the
    ''' panel's control order, which is the order the boxes were added on load.
    ''' </summary>
    Private Sub ObterNumerosSelecionados()
        Dim controle As Control
        Dim txtK As New TextBox
        Dim c As Color

        'Variáveis
        arrNum.Clear()
        arrCard.Clear()
        lstJogosCalculados.Items.Clear()
        rdASena.Checked = True

        arrSena.Clear()
        arrQuina.Clear()
        arrQuadra.Clear()

        For Each controle In pnlN.Controls
            ' Every control in pnlN is assigned to a TextBox variable, and black background is the
            ' only marker of selection.
            txtK = controle
            c = txtK.BackColor
            If c.Equals(Color.Black) Then
                arrNum.Add(txtK.Text)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Toggles a box between selected (black) and unselected (white) and keeps the count in intTN
    ''' in step. Any change invalidates earlier cards and hit results, so all of them are cleared.
    ''' </summary>
    Private Sub txtNMouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        Dim txtN As New TextBox
        txtN = CType(sender, TextBox)
        If txtN.BackColor.Equals(Color.White) Then
            txtN.BackColor = Color.Black
            txtN.ForeColor = Color.White
            intTN = intTN + 1
        Else
            txtN.BackColor = Color.White
            txtN.ForeColor = Color.Black
            intTN = intTN - 1
        End If
        lblNum.Text = Format(intTN, "0#")
        lblTotal.Text = ""

        ''Variáveis
        arrNum.Clear()
        arrCard.Clear()
        lstJogosCalculados.Items.Clear()
        rdASena.Checked = True

        arrSena.Clear()
        arrQuina.Clear()
        arrQuadra.Clear()

        txtAcerto.Visible = True
        btnListarAcerto.Enabled = False
        lblQuadra.Text = ""
        lblQuina.Text = ""
        lblSena.Text = ""
        btnCalcular.Focus()
    End Sub

    ''' <summary>
    ''' Changing between Sena and Quina invalidates earlier results, so the shared clearing routine
    ''' runs.
    ''' </summary>
    Private Sub rdQuina_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdQuina.CheckedChanged
        LimparAoMudarCriterio()
    End Sub

    Private Sub rdSena_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdSena.CheckedChanged
        LimparAoMudarCriterio()
    End Sub
    ''' <summary>
    ''' Accepts every combination. The card is the six two-digit strings concatenated from the
    ''' shared fields, which hold the same values as the arguments.
    ''' </summary>
    Private Sub CardTestSenaTodas(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String, ByVal cinco As String)
        Dim strX As String
        strX = strZero & strUm & strDois & strTres & strQuatro & strCinco 'jogo
        arrCard.Add(strX)
    End Sub

    ''' <summary>
    ''' Keeps a five-number card only when no two numbers share a first digit and no two share a
    ''' second digit. For example, 01 12 23 34 45 is kept, while 01 11 23 34 45 is rejected because
    ''' 01 and 11 both have 1 as their second digit.
    ''' </summary>
    Private Sub CardTestQuinaUmaUma(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String)
        Dim strZeroX, strUmX, strDoisX, strTresX, strQuatroX As String
        Dim strX, strX1, strX2, strX3, strX4 As String
        Dim strCard As String

        strX4 = quatro.Substring(0, 1)
        strX3 = tres.Substring(0, 1)
        strX2 = dois.Substring(0, 1)
        strX1 = um.Substring(0, 1)
        strX = zero.Substring(0, 1)
        ' Compares all ten pairs of first digits, returning as soon as any match is found.
        If strX4 = strX3 Then Return
        If strX4 = strX2 Then Return
        If strX4 = strX1 Then Return
        If strX4 = strX Then Return

        If strX3 = strX2 Then Return
        If strX3 = strX1 Then Return
        If strX3 = strX Then Return

        If strX2 = strX1 Then Return
        If strX2 = strX Then Return

        If strX1 = strX Then Return

        ' Compares all ten pairs of second digits in the same way.
        strQuatroX = quatro.Substring(1, 1)
        strTresX = tres.Substring(1, 1)
        strDoisX = dois.Substring(1, 1)
        strUmX = um.Substring(1, 1)
        strZeroX = zero.Substring(1, 1)
        If strQuatroX = strTresX Then Return
        If strQuatroX = strDoisX Then Return
        If strQuatroX = strUmX Then Return
        If strQuatroX = strZeroX Then Return

        If strTresX = strDoisX Then Return
        If strTresX = strUmX Then Return
        If strTresX = strZeroX Then Return

        If strDoisX = strUmX Then Return
        If strDoisX = strZeroX Then Return

        If strUmX = strZeroX Then Return

        ' Built from the shared loop fields rather than the parameters, giving a ten-character
        ' card of five two-digit pairs.
        strCard = strZero & strUm & strDois & strTres & strQuatro
        arrCard.Add(strCard)
    End Sub

#End Region

End Class

' Lets the user mark numbers on a 6x10 grid of boxes numbered 01 to 60, then lists every
' six-number (Sena) or five-number (Quina) card that can be built from them. frmMain_Load builds
' the grid and the six result boxes, and can preselect numbers and reload saved cards that
' PrimeiraLinhaJogoSalvo parsed into shared lists. btnCalcular_Click reads the black boxes into
' arrNum and sets intTN and intFechada. It then runs loopZero through loopCinco, which share the
' index and str fields to pick numbers in ascending index order and pass each card to a CardTest
' routine. Marking a box clears any earlier result so the list never goes stale.
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports System.Drawing.Imaging

Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Shared fields that frmMain_Load points at lstJogosCalculados and lblTotal, so code holding
    ''' no form instance can reach them.
    ''' </summary>
    Public Shared lstS As ListBox
    Public Shared lblT As Label
    ''' <summary>
    ''' Limit for the parsed click counter; when the serial is not valid and the counter is above
    ''' it, btnCalcular_Click caps how many marked numbers are combined.
    ''' </summary>
    Private cliquespermitidos As Double

    Friend WithEvents pnlMain As Panel
    Friend WithEvents lblTotal As Label
    Friend WithEvents lblNum As Label
    Friend WithEvents rdDuasDuas As RadioButton
    Friend WithEvents rdUmaDuas As RadioButton
    Friend WithEvents rdDuasUma As RadioButton
    Friend WithEvents rdUmaUma As RadioButton
    ''' <summary>
    ''' The criteria are tested in the order Todas, UmaUma, DuasUma, UmaDuas, DuasDuas in loopQuatro
    ''' and loopCinco, so the first checked one picks the CardTest routine.
    ''' </summary>
    Friend WithEvents rdTodas As RadioButton
    Friend WithEvents pnlN As Panel
    Friend WithEvents txtModelo As TextBox
    Friend WithEvents rdQuina As RadioButton
    Friend WithEvents rdSena As RadioButton
    Friend WithEvents btnCalcular As Button

    Private Sub frmMain_Activated(sender As Object, e As EventArgs)

      
    End Sub
   
    Private Sub frmMain_Resize(sender As Object, e As EventArgs)
        ' Keeps the form from growing past the primary monitor.
        Me.MaximumSize = SystemInformation.PrimaryMonitorSize

        Dim resX As Double = SystemInformation.PrimaryMonitorSize.Width
        Dim resY As Double = SystemInformation.PrimaryMonitorSize.Height

        Dim tamResol As Size

        If resX = 800 And resY = 600 Then
            
        End If

        Dim fatorHeigthFrame As Double

        Dim f As Form

        f = CType(sender, Form)
        Dim anchuraForm As Integer = f.ClientSize.Width
        ' Centres pnlMain across the client width; with client width 1000 and panel width 800 it
        ' sits at 100.
        Me.pnlMain.Left = Convert.ToInt32((anchuraForm - pnlMain.Width) / 2)

        ' When the form is narrower than the panel the centred position goes negative (795 against
        ' 800 gives -2.5, which Convert.ToInt32 rounds to -2), so the panel is pinned 5 pixels
        ' from the left edge.
        If pnlMain.Left < 0 Then pnlMain.Left = 5

        Dim alturaForm As Integer = f.ClientSize.Height


    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'verificação de segurança
        Dim currentProcess As Process = Process.GetCurrentProcess()

        Dim currentProcessId As Integer = currentProcess.Id
        Dim copy As Integer
        Dim procIds As Process()
        ' Single-instance check: every process named "megamax" is listed, this one included.
        procIds = Process.GetProcessesByName("megamax")

        If procIds.Length > 1 Then
            For k As Integer = 0 To procIds.Length - 1
                ' Only the first pass runs because of Exit For, so the chosen id is whichever of
                ' the first two processes is not this one, and that window is brought forward
                ' before this form closes.
                If currentProcessId = procIds(0).Id Then
                    copy = procIds(1).Id
                Else
                    copy = procIds(0).Id
                End If
                Exit For
            Next
            AppActivate(copy)
            Me.Close()

            Return
        Else

       
        'valida quthor dll
        Dim validoQUth As Boolean = VerificarQuthorDll()
            Dim intCliques As Integer = Integer.Parse(strCliqueCalcularJogos)
            'valida author dll
            Dim validoAuth As Boolean = VerificarAuthorDll()
            ' Stays False unless both DLL checks pass and ValidaKeyME_QuinaMax returns True, which
            ' decides whether the splash and serial warning appear.
            serialValido = False 'precaução

            'verifica serial valido e ultimo usado validos
            If validoQUth And validoAuth Then serialValido = ValidaKeyME_QuinaMax()
            If serialValido = False Then
                frmSplash.ShowDialog()
                mnuEntrarSerial.Enabled = True
                frmSerialAtual.lblAviso.Visible = True
            Else

            End If


            ' Clears results and lists so the grid starts from a known empty state before any
            ' preselected numbers are added.
            cmbNumDezenas.SelectedIndex = 0


           
            lblQuadra.Text = ""
            lblQuina.Text = ""
            lblSena.Text = ""
            lblNum.Text = ""
            lblTotal.Text = ""
            lblValorTotal.Text = ""
            lblRes.Text = ""

            intTN = 0
            arrNum.Clear()
            arrCard.Clear()

            lstJogosCalculados.Items.Clear()
            btnListarAcerto.Enabled = False

            ' From here on lstS and lblT are available to code outside this instance.
            lstS = lstJogosCalculados
            lblT = lblTotal

            'cria ys de textbox
            'cria comp de xs de textbox
            Dim x, jx, y, jy As Integer
            ' Builds 60 read-only boxes in 6 rows of 10. Each label is the row and column digits
            ' plus one, so row 2, column 7 gives "27", which becomes 28 and shows as "28".
            For jy = 0 To 5
                For jx = 0 To 9
                    Dim txtN As New TextBox
                    txtN.Text = Convert.ToString(jy) & Convert.ToString(jx)

                    ' Relies on implicit String to Integer conversion of the two-digit text.
                    x = txtN.Text
                    x = x + 1
                    txtN.Text = Format(x, "0#")


                    txtN.Left = jx * txtModelo.Width
                    txtN.Top = jy * txtModelo.Height
                    txtN.Width = txtModelo.Width
                    txtN.TextAlign = HorizontalAlignment.Center
                    txtN.ReadOnly = True
                    txtN.Cursor = Cursors.Arrow
                    txtN.BackColor = Color.White
                    Dim i, numArr As Integer
                    Dim qtdNum As Integer
                    ' With five or fewer preselected numbers nothing is marked and lblNum is left
                    ' unchanged.
                    If arrNumFromPrognostico.Count <= 5 Then

                    Else
                        For i = 0 To arrNumFromPrognostico.Count - 1
                            numArr = arrNumFromPrognostico(i)
                            ' Stored numbers are compared after subtracting one against the raw
                            ' row and column digits. A stored 28 becomes "27", which matches row
                            ' 2, column 7, whose label is "28", so that box is turned black and
                            ' its label added to arrNum.
                            numArr = numArr - 1
                            Dim strNumArr As String = Format(numArr, "0#")

                            If strNumArr = Convert.ToString(jy) & Convert.ToString(jx) Then
                                txtN.BackColor = Color.Black
                                txtN.ForeColor = Color.White
                                arrNum.Add(txtN.Text)
                                qtdNum = arrNum.Count
                                Exit For
                            End If
                        Next
                        'atribui o total de números existentes na chave para a label total de números
                        'mesmo os da chave que já possam estar deslocados do cartão simulativo
                        lblNum.Text = Format(arrNumFromPrognostico.Count, "0#")
                    End If
                    ' Boxes are added row by row, so pnlN.Controls and later arrNum keep ascending
                    ' number order, which the combination loops depend on.
                    Me.pnlN.Controls.Add(txtN)

                    AddHandler txtN.MouseDown, AddressOf txtNMouseDown

                Next

            Next


            'atribui valor em arrNum
            arrNumFromPrognostico.Clear()
            ' Marked boxes are the only source for intTN here; the preselection list is cleared so
            ' a later load does not reapply it.
            intTN = arrNum.Count

            Dim lstTemp As New ArrayList
            Dim strItem As String
            Dim item As Integer
            For item = 0 To arrNum.Count - 1
                strItem = Convert.ToString(arrNum.Item(item))

                lstTemp.Add(strItem)

            Next

            ' Saved cards take this branch. strCriterio supplies "01" in its first two characters
            ' to select Quina and a third character from 1 to 4 to select one of the restriction
            ' radios, while "0" keeps the current choice.
            If arrCardFromSalvos.Count > 0 Then
                Dim strCrit As String = strCriterio.Substring(0, 2)
                If strCrit = "01" Then
                    rdQuina.Checked = True
                End If

                Dim Crit As String = strCriterio.Substring(2, 1)
                Select Case Crit
                    Case "0"
                        'nada
                    Case "1"
                        rdUmaUma.Checked = True
                    Case "2"
                        rdDuasUma.Checked = True
                    Case "3"
                        rdUmaDuas.Checked = True
                    Case "4"
                        rdDuasDuas.Checked = True
                End Select

                Dim itx As Integer
                arrNum.Clear()
                For itx = 0 To lstTemp.Count - 1
                    strItem = Convert.ToString(lstTemp.Item(itx))

                    arrNum.Add(strItem)

                Next


                Dim itm As Integer
                For itm = 0 To arrCardFromSalvos.Count - 1
                    Dim strll As String = CStr(arrCardFromSalvos.Item(itm))
                    Dim strLinhaList As String = strll.Substring(0, 2)

                    Dim ita As Integer
                    ' The For step plus the extra ita increment moves two characters at a time, so
                    ' "010203040506" becomes "01 - 02 - 03 - 04 - 05 - 06". An odd-length card
                    ' string makes the final Substring throw.
                    For ita = 2 To strll.Length - 1
                        strLinhaList &= " - "
                        strLinhaList &= strll.Substring(ita, 2)
                        ita = ita + 1
                    Next
                    lstJogosCalculados.Items.Add(strLinhaList)
                    ' arrCard keeps the raw concatenated form, and the list box shows the dashed
                    ' form.
                    arrCard.Add(CStr(arrCardFromSalvos.Item(itm)))
                Next

                lblTotal.Text = CStr(arrCardFromSalvos.Count)

                ' Cleared so the saved cards are loaded only once.
                arrCardFromSalvos.Clear()
            Else


            End If

            ' Six two-character entry boxes spaced 32 pixels apart; their handlers filter keys to
            ' digits and select all text on focus or click.
            Dim cont As Integer
            For cont = 0 To 5
                Dim txtr As New TextBox
                txtr.Left = cont * 32
                txtr.Top = 0

                txtr.Width = txtS.Width
                txtr.TextAlign = HorizontalAlignment.Center
                txtr.BackColor = Color.White
                txtr.MaxLength = 2


                Me.pnlSS.Controls.Add(txtr)

                AddHandler txtr.KeyPress, AddressOf txtRKeyPress
                AddHandler txtr.GotFocus, AddressOf txtRselectAll
                AddHandler txtr.MouseDown, AddressOf txtRMouseDown

            Next

            ConfigurarGridAcerto()
            ConfigurarGridResultado()
            ' Results are shown only after both the file read and the reorganisation succeed; a
            ' False from either skips the remaining steps.
            If LerArquivoResultados() = False Then Return
            If OrganizarResultados() = False Then Return

        
            ObterSeqInicialFinalNew()
            LerValoresDasApostas()
            MostrarResultados()

        End If
    End Sub

    Private Sub btnCalcular_ClickOLD(sender As Object, e As EventArgs)

        Dim frmM As New frmMega
        Dim p1 As New Pen(Color.Black)
        Dim p2 As New Pen(Color.LightGray, 1)
        Dim p3 As New Pen(Color.Red, 1)
        Dim solidB As New SolidBrush(Color.Black)
        ' Gives frmMega a blank 32-bit ARGB bitmap the size of the form as its background and
        ' shows it modally.
        Dim bmpM As New Bitmap(frmM.Width, frmM.Height, PixelFormat.Format32bppArgb)
        frmM.BackgroundImage = bmpM

        Dim g As Graphics = Graphics.FromImage(bmpM)
        frmM.ShowDialog()


    End Sub
   
    Private Sub PrimeiraLinhaJogoSalvo(strLinha As String)

        Dim tempN As String = ""
        Dim strProg As String = ""
        Dim strCriterioLido As String = ""
        Dim strChar As String
        Dim strT As String = ""
        Dim intContMega As Integer = 0

        Try
            Dim x As Integer
            ' Parsing begins at index 8, past the first eight characters, and splits on "-". Field
            ' 0 holds the numbers, field 1 goes to strProg and field 2 is the criterion; further
            ' fields are ignored.
            For x = 8 To strLinha.Length - 1 'pula a palavra "megasena"

                strChar = strLinha.Substring(x, 1)
                If strChar <> "-" Then
                    strT += strChar
                End If

                ' The last field has no trailing dash, so it is flushed when the final character
                ' is reached. For example "megasena0512-7-003" gives numbers "0512", strProg "7"
                ' and criterion "003".
                If (strChar = "-") Or (x = strLinha.Length - 1) Then
                    Select Case intContMega
                        Case 0
                            tempN = strT
                        Case 1
                            strProg = strT
                        Case 2
                            strCriterioLido = strT
                    End Select
                    intContMega += 1
                    strT = ""
                End If
            Next
            strCriterio = strCriterioLido
            arrNumFromPrognostico.Clear()

            Dim j As Integer
            ' Splits the number field into two-character entries ("0512" gives "05" and "12"); an
            ' odd length throws here after some entries are already added.
            For j = 0 To tempN.Length - 1
                Dim value As String = tempN.Substring(j, 2)
                arrNumFromPrognostico.Add(value)
                j += 1
            Next
        Catch ex As Exception
            MsgBox("Arquivo da Megasena está corrompido." & vbCrLf & "Tentando recuperar os dados...", MsgBoxStyle.Critical, "Arquivo com problemas...")

        End Try


    End Sub

#Region "Métodos de crtl ListBox e TextBox"

    Private Sub btnDireito_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub btnJogar_Click(sender As Object, e As EventArgs)

        
    End Sub

    Private Sub txtRKeyPress(sender As Object, e As KeyPressEventArgs)
        Dim p As Char = e.KeyChar

        ' Enter is swallowed outright; it also fails the digit test below.
        If (e.KeyChar = Chr(Keys.Enter)) Then e.Handled = True
        ' Only digits and backspace (Chr(8)) reach the box. Either one hides the old hit counts
        ' and disables btnListarAcerto until they are computed again.
        If Char.IsDigit(p) Or (e.KeyChar = Chr(8)) Then
            txtAcerto.Visible = True
            btnListarAcerto.Enabled = False

            lblQuadra.Text = ""
            lblQuina.Text = ""
            lblSena.Text = ""
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub txtRselectAll(sender As Object, e As EventArgs)
        Dim txtBox As TextBox
        txtBox = CType(sender, TextBox)
        txtBox.SelectAll()

    End Sub

    Private Sub txtRMouseDown(sender As Object, e As MouseEventArgs)
        Dim t As New TextBox
        t = CType(sender, TextBox)
        t.SelectAll()

    End Sub

    Private Sub btnCalcular_Click(sender As Object, e As EventArgs)

        LimparFrameMega()
        ' arrNum is rebuilt only from boxes whose BackColor is Color.Black, so the grid is the
        ' single source of the selection.
        ObterNumerosSelecionados() 'obtém através do click em alguns ou todos os 60 números do frameMega ou
        'obtém os números salvos, se a chave salva foi gerada a partir do gerador de chaves 

        

        If arrNum.Count < 6 Then
            MsgBox("Por favor, selecione 6 ou mais Dezenas...", MsgBoxStyle.Information, "Dezenas insuficientes...")
            Return
        Else

        End If

        ' Sets the upper bound used by every loop level.
        intTN = arrNum.Count

        Dim intCliques As Integer = Integer.Parse(strCliqueCalcularJogos)
        ' With an invalid serial and too many clicks, only the first dezenasPermitidas marked
        ' numbers, the lowest in grid order, enter the loops. intTN is set back to the full count
        ' after the run.
        If serialValido = False And intCliques > cliquespermitidos Then
            If intTN > dezenasPermitidas Then intTN = dezenasPermitidas
        End If

        ' intFechada is one less than the card size (5 for six numbers, 4 for five) and fixes both
        ' the loop depth and each level's upper bound.
        If Me.rdSena.Checked = True Then
            intFechada = 5 'enquanto seis for jogo fechado...
        ElseIf rdQuina.Checked = True Then
            intFechada = 4 'enquanto cinco for jogo fechado...
        End If

        totalJogos = 0
        fimBar = False

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        ' Resetting indexZero is what makes loopZero start from the first marked number.
        indexZero = 0

        If barThread Is System.Threading.Thread.CurrentThread Then
            barThread.Join()
        End If

        ' Runs synchronously on the UI thread, so the form does not respond until every
        ' combination is built or the limit stops it.
        loopZero()

        If fimBar = True Then 'fim antes do tempo, mas, já lista no Listbox
            ' Above one million cards the partial list is thrown away. Otherwise fimBar means the
            ' run was cancelled.
            If arrCard.Count > 1000000 Then
                MsgBox("Operação -Calculando Jogos- foi cancelada..." & vbCrLf & "Foi ultrapassado o limite máximo de combinações permitidas: um milhão." & vbCrLf _
                       & "Escolha menos dezenas e/ou use um critério que limite o número de combinações.", MsgBoxStyle.Critical, "Cancelando operação...")
                arrCard.Clear()

            Else
                MsgBox("Cancelando operação -Calculando Jogos-...", MsgBoxStyle.OkOnly)
            End If

            LimparFrameMega()
        Else ' fim, efetivo, da barra, com posterior listagem

            If serialValido = False And intCliques > cliquespermitidos Then
                If arrNum.Count > dezenasPermitidas Then
                    MsgBox(MsgSerialInvalido, MsgBoxStyle.Information, MsgSerialInvalidoTitulo)
                End If
            End If

            ' Restores the full count after any cap applied above.
            intTN = arrNum.Count
            'acerta o n de cliques... salva e atualiza
            AddClique_quthorDll()

            If intFechada = 4 Then
                MostrarQuinaFechada()
            ElseIf intFechada = 5 Then
                MostrarSenaFechada()
            End If
            btnCompara.Enabled = True

        End If


    End Sub

    Private Sub loopZero()
        ' The loop variable is not used: indexZero advances in step with it, and each pass fixes
        ' the first number and starts loopUm one index later. With 7 numbers and intFechada 5 this
        ' runs for indexes 0 and 1, giving 6 + 1 = 7 cards, which is C(7,6).
        For i As Integer = indexZero To intTN - 1 - intFechada

            strZero = arrNum.Item(indexZero)

            indexUm = indexZero
            indexUm = indexUm + 1
            indexZero = indexZero + 1

            loopUm()
            totalJogos = arrCard.Count
            ' The limit is checked only after a full pass of the inner loops, so arrCard can
            ' exceed one million by a whole pass before the run stops.
            If arrCard.Count > 1000000 Then
                fimBar = True
                Exit For
            End If
        Next
    End Sub

    Private Sub loopUm()
        ' Each level's upper bound leaves room for the numbers still to be chosen. The start is
        ' captured once on entry, so advancing indexUm inside the body does not change how many
        ' times the loop runs.
        For i As Integer = indexUm To intTN - 1 - (intFechada - 1)

            strUm = arrNum.Item(indexUm)

            indexDois = indexUm
            indexDois = indexDois + 1
            indexUm = indexUm + 1

            loopDois()


        Next i

    End Sub
    Private Sub loopDois()
       
        ' Same pattern one level deeper; the third number always has a higher index than the
        ' second.
        For i As Integer = indexDois To intTN - 1 - (intFechada - 2)

            strDois = arrNum.Item(indexDois)

            indexTres = indexDois
            indexTres = indexTres + 1
            indexDois = indexDois + 1

            
            loopTres()

        Next i
    End Sub
    Private Sub loopTres()
        For i As Integer = indexTres To intTN - 1 - (intFechada - 3)

            strTres = arrNum.Item(indexTres)
            indexQuatro = indexTres
            indexQuatro = indexQuatro + 1 'topo
            indexTres = indexTres + 1
            'forçando movimentação em loopCinco pois se todos os itens loopTres tiverem mas
            '...em loopDois os q faltam, não entrará em loopCinco...
            loopQuatro()

        Next i
    End Sub
    Private Sub loopQuatro()
        ' For Quina (intFechada 4) the bound reaches intTN-1 and this level completes a
        ' five-number card. For Sena it stops at intTN-2 to leave one number for loopCinco.
        For i As Integer = indexQuatro To intTN - 1 - (intFechada - 4)

            strQuatro = arrNum.Item(indexQuatro)

            If intFechada = 4 Then
                indexQuatro = indexQuatro + 1 'topo
                If rdTodas.Checked = True Then
                    CardTestQuinaTodas(strZero, strUm, strDois, strTres, strQuatro)
                ElseIf rdUmaUma.Checked = True Then
                    CardTestQuinaUmaUma(strZero, strUm, strDois, strTres, strQuatro)
                ElseIf rdDuasUma.Checked = True Then
                    CardTestQuinaDuasUma(strZero, strUm, strDois, strTres, strQuatro)
                ElseIf rdUmaDuas.Checked = True Then
                    CardTestQuinaUmaDuas(strZero, strUm, strDois, strTres, strQuatro)
                ElseIf rdDuasDuas.Checked = True Then
                    CardTestQuinaDuasDuas(strZero, strUm, strDois, strTres, strQuatro)
                End If
            ElseIf intFechada = 5 Then
                ' For Sena the sixth number starts just after the fifth, keeping indexes strictly
                ' increasing so no card repeats a number or an order.
                indexCinco = indexQuatro
                indexCinco = indexCinco + 1
                indexQuatro = indexQuatro + 1 'topo
                loopCinco()
            End If


        Next i
    End Sub

    Private Sub loopCinco()
        ' Last level: it runs to intTN-1 and hands each complete six-number card to the checked
        ' criterion.
        For i As Integer = indexCinco To intTN - 1
            strCinco = arrNum.Item(indexCinco)
            indexCinco = indexCinco + 1

            If rdTodas.Checked = True Then
                CardTestSenaTodas(strZero, strUm, strDois, strTres, strQuatro, strCinco)
            ElseIf rdUmaUma.Checked = True Then
                CardTestSenaUmaUma(strZero, strUm, strDois, strTres, strQuatro, strCinco)
            ElseIf rdDuasUma.Checked = True Then
                CardTestSenaDuasUma(strZero, strUm, strDois, strTres, strQuatro, strCinco)
            ElseIf rdUmaDuas.Checked = True Then
                CardTestSenaUmaDuas(strZero, strUm, strDois, strTres, strQuatro, strCinco)
            ElseIf rdDuasDuas.Checked = True Then
                CardTestSenaDuasDuas(strZero, strUm, strDois, strTres, strQuatro, strCinco)
            End If
        Next
    End Sub

    Private Sub ObterNumerosSelecionados()

        arrNum.Clear()
        arrCard.Clear()

        lstJogosCalculados.Items.Clear()
        ' Results are reset together with the selection, so the hit lists never refer to an old
        ' card set.
        rdASena.Checked = True

        arrSena.Clear()
        arrQuina.Clear()
        arrQuadra.Clear()
        Dim t As New TextBox

        ' Every control in pnlN is cast to TextBox. The BackColor test uses Color.Equals, which
        ' does not match a black built from ARGB values, so only boxes set from Color.Black count
        ' as selected.
        For Each t In pnlN.Controls
            Dim c As Color = t.BackColor
            If c.Equals(Color.Black) Then
                arrNum.Add(t.Text)
            End If
        Next

    End Sub

    Private Sub txtNMouseDown(sender As Object, e As MouseEventArgs)
        Dim t As New TextBox
        t = CType(sender, TextBox)
        ' Toggles between white (free) and black (selected) and keeps intTN in step;
        ' ObterNumerosSelecionados reads this colour later.
        If t.BackColor.Equals(Color.White) Then
            t.BackColor = Color.Black
            t.ForeColor = Color.White
            intTN = intTN + 1
        Else
            t.BackColor = Color.White
            t.ForeColor = Color.Black
            intTN = intTN - 1
        End If

        lblNum.Text = Format(intTN, "0#")
        lblValorTotal.Text = ""

        lblTotal.Text = ""

        ' Changing the selection invalidates every computed card and hit list, so all are cleared
        ' and the user must calculate again.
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

#End Region

    Private Sub rdQuina_CheckedChanged(sender As Object, e As EventArgs)
        If rdQuina.Checked = True Then
            
        End If

    End Sub

    Private Sub rdSena_CheckedChanged(sender As Object, e As EventArgs)
        If rdSena.Checked = True Then
            
        End If
    End Sub

    Private Sub CardTestSenaTodas(zero As String, um As String, dois As String, tres As String, quatro As String, cinco As String)
        ' Builds the card from the shared fields rather than the parameters, which loopCinco fills
        ' with the same values. It joins six two-digit strings into one 12-character string, for
        ' example "010510203040", the same form frmMain_Load splits back for display.
        Dim strCard As String = strZero & strUm & strDois & strTres & strQuatro & strCinco
        arrCard.Add(strCard)

    End Sub
   

End Class

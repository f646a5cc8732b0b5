Imports System.Drawing.Printing
Imports System.Threading

Partial Public Class frmMainFlow
    Inherits System.Windows.Forms.Form

    Public cliqueComparar As Boolean

    ''' <summary>
    ''' Filters a five-number game. Each argument needs at least two characters or Substring throws.
    ''' The second character is treated as the units digit and the first as the tens digit. The game
    ''' is rejected if any units digit appears three or more times, or if any two tens digits are
    ''' equal.
    ''' </summary>
    Private Sub CardTestQuinaUmaDuas(zero As String, um As String, dois As String, _
                                     tres As String, quatro As String)

        '' UMA DUAS '' 
        ' verificar de repetidos e desprezar o card se positivo
        ' deve passar no combination test

        Dim pZero, pUm, pDois, pTres, pQuatro As String
        Dim pCount As Integer = 0 'para verificar a quantidade de repetidos

        ' Example: zero "01", um "11" and dois "21" share units digit 1, so the DOIS block counts
        ' two matches and drops the game. A single pair of equal units digits never reaches 2 and
        ' passes.
        pQuatro = quatro.Substring(1, 1)
        pTres = tres.Substring(1, 1)
        pDois = dois.Substring(1, 1)
        pUm = um.Substring(1, 1)
        pZero = zero.Substring(1, 1)

        '''' QUATRO

        ' verificar se o quatro esta repetido
        If pQuatro = pTres Then pCount += 1
        If pQuatro = pDois Then pCount += 1
        If pQuatro = pUm Then pCount += 1
        If pQuatro = pZero Then pCount += 1
        ' If quatro matches two of the others, its units digit occurs at least three times.
        If pCount >= 2 Then GoTo EndTestSub

        ' se ate aqui nao estourou significa que esse card passou
        ' em pelo menos um card com duas repeticoes, testar os agora com tres repetidos


        ''' TRES
        pCount = 0

        ' verificar se o tres esta repetido
        If pTres = pDois Then pCount += 1
        If pTres = pUm Then pCount += 1
        If pTres = pZero Then pCount += 1
        If pCount >= 2 Then GoTo EndTestSub


        ''' DOIS
        pCount = 0

        ' verificar se o dois esta repetido
        If pDois = pUm Then pCount += 1
        If pDois = pZero Then pCount += 1
        If pCount >= 2 Then GoTo EndTestSub


        '''' TESTE COM TODOS DEZENAS

        Dim strC As String
        Dim strZ, strU, strD, strT, strQ As String

        pCount = 0

        ' All five tens digits must differ, and any equal pair ends the test. For example, "05"
        ' and "09" together reject the game.
        strQ = quatro.Substring(0, 1)
        strT = tres.Substring(0, 1)
        strD = dois.Substring(0, 1)
        strU = um.Substring(0, 1)
        strZ = zero.Substring(0, 1)

        ' verificar se as dezenas repetem mais de uma vez
        If strQ = strT Then GoTo EndTestSub
        If strQ = strD Then GoTo EndTestSub
        If strQ = strU Then GoTo EndTestSub
        If strQ = strZ Then GoTo EndTestSub

        If strT = strD Then GoTo EndTestSub
        If strT = strU Then GoTo EndTestSub
        If strT = strZ Then GoTo EndTestSub

        If strD = strU Then GoTo EndTestSub
        If strD = strZ Then GoTo EndTestSub

        If strU = strZ Then GoTo EndTestSub


        ' caso passe no teste montar o card como string

        ' montar o sorteio completo a partir das repeticoes
        Dim str5(4) As String
        ' The stored game comes from ModuleQuina.strZero through strQuatro. Each must be exactly
        ' two characters, because btnComparar_Click cuts arrCard entries into two-character pieces
        ' at offsets 0, 2, 4, 6 and 8.
        str5(0) = ModuleQuina.strZero
        str5(1) = ModuleQuina.strUm
        str5(2) = ModuleQuina.strDois
        str5(3) = ModuleQuina.strTres
        str5(4) = ModuleQuina.strQuatro

        strC = str5(0) & str5(1) & str5(2) & str5(3) & str5(4)

        ' Only games that pass every check reach this line. Rejected games jump to EndTestSub and
        ' add nothing.
        ModuleQuina.arrCard.Add(strC)

EndTestSub:

    End Sub

    ''' <summary>
    ''' Six-number version of the same filter. A units digit may appear at most twice, and all six
    ''' tens digits must differ.
    ''' </summary>
    Private Sub CardTestSenaUmaDuas(zero As String, um As String, dois As String, _
                                    tres As String, quatro As String, cinco As String)

        ' verificar de repetidos e desprezar o card se positivo
        ' deve passar no combination test

        Dim pZero, pUm, pDois, pTres, pQuatro, pCinco As String
        Dim pCount As Integer = 0 'para verificar a quantidade de repetidos

        ' Every argument needs at least two characters or Substring throws.
        pCinco = cinco.Substring(1, 1)
        pQuatro = quatro.Substring(1, 1)
        pTres = tres.Substring(1, 1)
        pDois = dois.Substring(1, 1)
        pUm = um.Substring(1, 1)
        pZero = zero.Substring(1, 1)

        '''' CINCO

        ' verificar se o cinco esta repetido
        If pCinco = pQuatro Then pCount += 1
        If pCinco = pTres Then pCount += 1
        If pCinco = pDois Then pCount += 1
        If pCinco = pUm Then pCount += 1
        If pCinco = pZero Then pCount += 1
        If pCount >= 2 Then GoTo EndTestSub


        '''' QUATRO
        pCount = 0

        ' verificar se o quatro esta repetido
        If pQuatro = pTres Then pCount += 1
        If pQuatro = pDois Then pCount += 1
        If pQuatro = pUm Then pCount += 1
        If pQuatro = pZero Then pCount += 1
        If pCount >= 2 Then GoTo EndTestSub


        ''' TRES
        pCount = 0

        ' verificar se o tres esta repetido
        If pTres = pDois Then pCount += 1
        If pTres = pUm Then pCount += 1
        If pTres = pZero Then pCount += 1
        If pCount >= 2 Then GoTo EndTestSub


        ''' DOIS
        pCount = 0

        ' verificar se o dois esta repetido
        If pDois = pUm Then pCount += 1
        If pDois = pZero Then pCount += 1
        If pCount >= 2 Then GoTo EndTestSub


        ' se ate aqui nao estourou significa que esse card passou
        ' em pelo menos um card com duas repeticoes, testar os agora com tres repetidos

        '''' TESTE COM TODOS DEZENAS

        Dim strC, strZ, strU, strD, strT, strQ As String

        pCount = 0

        ' Any equal pair of tens digits rejects the game, so six distinct tens digits are
        ' required.
        strC = cinco.Substring(0, 1)
        strQ = quatro.Substring(0, 1)
        strT = tres.Substring(0, 1)
        strD = dois.Substring(0, 1)
        strU = um.Substring(0, 1)
        strZ = zero.Substring(0, 1)

        ' verificar se as dezenas repetem mais de uma vez
        If strC = strQ Then GoTo EndTestSub
        If strC = strT Then GoTo EndTestSub
        If strC = strD Then GoTo EndTestSub
        If strC = strU Then GoTo EndTestSub
        If strC = strZ Then GoTo EndTestSub

        If strQ = strT Then GoTo EndTestSub
        If strQ = strD Then GoTo EndTestSub
        If strQ = strU Then GoTo EndTestSub
        If strQ = strZ Then GoTo EndTestSub

        If strT = strD Then GoTo EndTestSub
        If strT = strU Then GoTo EndTestSub
        If strT = strZ Then GoTo EndTestSub

        If strD = strU Then GoTo EndTestSub
        If strD = strZ Then GoTo EndTestSub

        If strU = strZ Then GoTo EndTestSub


        ' caso passe no teste montar o card como string

        ' montar o sorteio completo a partir das repeticoes
        Dim str6(5) As String
        ' Six two-character pieces give a 12-character entry, which matches the offsets 0 to 10
        ' used by btnComparar_ClickMEGA.
        str6(0) = ModuleQuina.strZero
        str6(1) = ModuleQuina.strUm
        str6(2) = ModuleQuina.strDois
        str6(3) = ModuleQuina.strTres
        str6(4) = ModuleQuina.strQuatro
        str6(5) = ModuleQuina.strCinco

        strC = str6(0) & str6(1) & str6(2) & str6(3) & str6(4) & str6(5)

        ModuleQuina.arrCard.Add(strC)

EndTestSub:

    End Sub

    ''' <summary>
    ''' Adds every combination with no filtering, and the arguments are not read.
    ''' </summary>
    Private Sub CardTestQuinaTodas(zero As String, um As String, dois As String, _
                                   tres As String, quatro As String)

        Dim strC As String

        ' montar o sorteio completo a partir das repeticoes
        Dim str5(4) As String
        str5(0) = ModuleQuina.strZero
        str5(1) = ModuleQuina.strUm
        str5(2) = ModuleQuina.strDois
        str5(3) = ModuleQuina.strTres
        str5(4) = ModuleQuina.strQuatro

        strC = str5(0) & str5(1) & str5(2) & str5(3) & str5(4)

        ModuleQuina.arrCard.Add(strC)

    End Sub

    ''' <summary>
    ''' Six-number filter that allows pairs. A units digit and a tens digit may each appear at most
    ''' twice. For example, "05", "09", "23", "38", "41", "52" passes, while "05", "07", "09"
    ''' together (tens digit 0 three times) rejects the game.
    ''' </summary>
    Public Sub CardTestSenaDuasDuas(zero As String, um As String, dois As String, _
                                   tres As String, quatro As String, cinco As String)

        'verificar de repetidos e desprezar o card se positivo
        ' deve passar no combination test


        Dim pZero, pUm, pDois, pTres, pQuatro, pCinco As String
        Dim pCount As Integer = 0 'para verificar a quantidade de repetidos

        pCinco = cinco.Substring(1, 1)
        pQuatro = quatro.Substring(1, 1)
        pTres = tres.Substring(1, 1)
        pDois = dois.Substring(1, 1)
        pUm = um.Substring(1, 1)
        pZero = zero.Substring(1, 1)


        '''' CINCO

        ' verificar se o cinco esta repetido
        If pCinco = pQuatro Then pCount += 1
        If pCinco = pTres Then pCount += 1
        If pCinco = pDois Then pCount += 1
        If pCinco = pUm Then pCount += 1
        If pCinco = pZero Then pCount += 1
        If pCount >= 2 Then GoTo EndTestSub


        '''' QUATRO

        pCount = 0

        ' verificar se o quatro esta repetido
        If pQuatro = pTres Then pCount += 1
        If pQuatro = pDois Then pCount += 1
        If pQuatro = pUm Then pCount += 1
        If pQuatro = pZero Then pCount += 1
        If pCount >= 2 Then GoTo EndTestSub


        ''' TRES

        pCount = 0

        ' verificar se o tres esta repetido
        If pTres = pDois Then pCount += 1
        If pTres = pUm Then pCount += 1
        If pTres = pZero Then pCount += 1
        If pCount >= 2 Then GoTo EndTestSub


        ''' DOIS

        pCount = 0

        ' verificar se o dois esta repetido
        If pDois = pUm Then pCount += 1
        If pDois = pZero Then pCount += 1
        If pCount >= 2 Then GoTo EndTestSub


        ''' UM

        pCount = 0

        ' verificar se o um esta repetido
        If pUm = pZero Then pCount += 1
        If pCount >= 2 Then GoTo EndTestSub


        ' se ate aqui nao estourou significa que esse card passou
        ' em pelo menos um card com duas repeticoes, testar os agora com tres repetidos

        '''' TESTE COM TODOS DEZENAS

        Dim intC As Integer = 0
        Dim strC, strZ, strU, strD, strT, strQ As String

        pCount = 0

        strC = cinco.Substring(0, 1)
        strQ = quatro.Substring(0, 1)
        strT = tres.Substring(0, 1)
        strD = dois.Substring(0, 1)
        strU = um.Substring(0, 1)
        strZ = zero.Substring(0, 1)

        ' verificar se as dezenas repetem mais de uma vez
        If strC = strQ Then intC += 1
        If strC = strT Then intC += 1
        If strC = strD Then intC += 1
        If strC = strU Then intC += 1
        If strC = strZ Then intC += 1

        ' Two matches for strC mean its tens digit occurs three times.
        If intC >= 2 Then GoTo EndTestSub
        intC = 0

        If strQ = strT Then intC += 1
        If strQ = strD Then intC += 1
        If strQ = strU Then intC += 1
        If strQ = strZ Then intC += 1

        If intC >= 2 Then GoTo EndTestSub
        intC = 0

        If strT = strD Then intC += 1
        If strT = strU Then intC += 1
        If strT = strZ Then intC += 1

        If intC >= 2 Then GoTo EndTestSub
        intC = 0

        If strD = strU Then intC += 1
        If strD = strZ Then intC += 1

        If intC >= 2 Then GoTo EndTestSub
        intC = 0

        If strU = strZ Then intC += 1

        If intC >= 2 Then GoTo EndTestSub
        intC = 0

        ' caso passe no teste montar o card como string

        ' montar o sorteio completo a partir das repeticoes
        Dim str6(5) As String
        str6(0) = ModuleQuina.strZero
        str6(1) = ModuleQuina.strUm
        str6(2) = ModuleQuina.strDois
        str6(3) = ModuleQuina.strTres
        str6(4) = ModuleQuina.strQuatro
        str6(5) = ModuleQuina.strCinco

        strC = str6(0) & str6(1) & str6(2) & str6(3) & str6(4) & str6(5)

        ModuleQuina.arrCard.Add(strC)

EndTestSub:

    End Sub

    ''' <summary>
    ''' Five-number version of the pair-tolerant filter. Units and tens digits may each appear at
    ''' most twice.
    ''' </summary>
    Public Sub CardTestQuinaDuasDuas(zero As String, um As String, dois As String, _
                                     tres As String, quatro As String)

        ' verificar de repetidos e desprezar o card se positivo
        ' deve passar no combination test

        Dim pZero, pUm, pDois, pTres, pQuatro As String
        Dim pCount As Integer = 0 'para verificar a quantidade de repetidos

        pQuatro = quatro.Substring(1, 1)
        pTres = tres.Substring(1, 1)
        pDois = dois.Substring(1, 1)
        pUm = um.Substring(1, 1)
        pZero = zero.Substring(1, 1)

        ' QUATRO

        ' verificar se o quatro esta repetido
        If pQuatro = pTres Then pCount += 1
        If pQuatro = pDois Then pCount += 1
        If pQuatro = pUm Then pCount += 1
        If pQuatro = pZero Then pCount += 1
        If pCount >= 2 Then GoTo EndTestSub


        ' TRES
        pCount = 0

        ' verificar se o tres esta repetido
        If pTres = pDois Then pCount += 1
        If pTres = pUm Then pCount += 1
        If pTres = pZero Then pCount += 1
        If pCount >= 2 Then GoTo EndTestSub


        ' DOIS
        pCount = 0

        ' verificar se o dois esta repetido
        If pDois = pUm Then pCount += 1
        If pDois = pZero Then pCount += 1
        If pCount >= 2 Then GoTo EndTestSub

        ' TESTE COM TODOS DEZENAS

        Dim intC As Integer = 0
        Dim strC As String
        Dim strZ, strU, strD, strT, strQ As String

        pCount = 0

        ' Example: tens digits 0, 0, 2, 3, 4 pass, but 0, 0, 0, 3, 4 fail when the first of the
        ' three zeros is checked.
        strQ = quatro.Substring(0, 1)
        strT = tres.Substring(0, 1)
        strD = dois.Substring(0, 1)
        strU = um.Substring(0, 1)
        strZ = zero.Substring(0, 1)

        ' verificar se as dezenas repetem mais de uma vez
        If strQ = strT Then intC += 1
        If strQ = strD Then intC += 1
        If strQ = strU Then intC += 1
        If strQ = strZ Then intC += 1

        ' intC is reset after each position, so a triple is caught by whichever of its members is
        ' checked first, against the other two.
        If intC >= 2 Then GoTo EndTestSub
        intC = 0

        If strT = strD Then intC += 1
        If strT = strU Then intC += 1
        If strT = strZ Then intC += 1

        If intC >= 2 Then GoTo EndTestSub
        intC = 0

        If strD = strU Then intC += 1
        If strD = strZ Then intC += 1

        If intC >= 2 Then GoTo EndTestSub
        intC = 0

        ' montar o sorteio completo a partir das repeticoes
        Dim str5(4) As String
        str5(0) = ModuleQuina.strZero
        str5(1) = ModuleQuina.strUm
        str5(2) = ModuleQuina.strDois
        str5(3) = ModuleQuina.strTres
        str5(4) = ModuleQuina.strQuatro

        strC = str5(0) & str5(1) & str5(2) & str5(3) & str5(4)

        ModuleQuina.arrCard.Add(strC)

EndTestSub:

    End Sub

#Region "Card Tests - End"

    ''' <summary>
    ''' Resets the form to its starting state. Every control inside pnlN must be a TextBox, or the
    ''' For Each cast throws.
    ''' </summary>
    Private Sub btnLimparNum_Click(sender As System.Object, e As System.EventArgs) Handles btnLimparNum.Click

        Dim txt As TextBox

        For Each txt In pnlN.Controls
            txt.BackColor = Color.White
            txt.ForeColor = Color.Black
        Next

        lblNum.Text = ""
        lblTotal.Text = ""
        lblValorTotal.Text = ""
        ModuleQuina.intTN = 0

        ' Once arrCard is empty, btnComparar_Click returns at once until arrCard is filled again.
        ModuleQuina.arrNum.Clear()
        ModuleQuina.arrCard.Clear()
        lstJogosCalculados.Items.Clear()
        chkTudo.Checked = False
        btnCompara.Enabled = False
        rdAQuina.Checked = True

        ModuleQuina.arrSena.Clear()
        ModuleQuina.arrQuina.Clear()
        ModuleQuina.arrQuadra.Clear()

        ' zerar o acerto
        txtAcerto.Visible = True
        lblTerno.Text = ""
        lblQuadra.Text = ""
        lblQuina.Text = ""

        ' zerar checkbox fixa
        rdSem.Checked = True
        rdTodas.Checked = True
        chkProporcao.Checked = False
        lblFixa.Text = ""
        txtFixa1.Text = ""
        txtFixa2.Text = ""

    End Sub


    ''' <summary>
    ''' Compares every game in arrCard with all past draws, reading five numbers per game.
    ''' </summary>
    Private Sub btnComparar_Click(sender As System.Object, e As System.EventArgs) Handles btnCompara.Click

        ' verificar se existe jogos calculados
        If arrCard.Count < 1 Then Exit Sub

        LimparPanelAcertos()
        LimparTxtAcerto()

        Cursor.Current = Cursors.WaitCursor

        cliqueComparar = True

        Dim strReturn As String

        ' verificar se a data confere e se ja aconteceu o sorteio
        strReturn = NumeroSequencialUltimoSorteio()

        ' A return of "0" ends the run before any array is allocated or the thread is started.
        If strReturn = "0" Then
            Exit Sub
        End If

        lblRes.Text = strReturn
        ' Allocates one slot per draw, so strReturn must be a whole-number string; CInt throws on
        ' other text. For "2500" the arrays get indices 0 to 2499.
        ModuleQuina.arrQuinaInt = New Integer(CInt(strReturn) - 1) {}
        ModuleQuina.arrQuadraInt = New Integer(CInt(strReturn) - 1) {}
        ModuleQuina.arrTernoInt = New Integer(CInt(strReturn) - 1) {}
        ModuleQuina.arrQuinaStr = New String(CInt(strReturn) - 1) {}
        ModuleQuina.arrQuadraStr = New String(CInt(strReturn) - 1) {}
        ModuleQuina.arrTernoStr = New String(CInt(strReturn) - 1) {}

        ModuleQuina.barThreadR = New Thread(AddressOf ThreadBarCompararJogosSorteios)
        ModuleQuina.barThreadR.Name = "ThreadBarR"
        ' fimBar is cleared before the thread starts. A True left over from an earlier run would
        ' stop the loop after its first game.
        ModuleQuina.fimBar = False
        ModuleQuina.barThreadR.Start()

        ModuleQuina.barThread.Join()

        Dim I As Integer

        Dim strCard As String
        Dim strCardR5 As String
        Dim strCardR4 As String
        Dim strCardR3 As String
        Dim strCardR2 As String
        Dim strCardR1 As String

        For I = 0 To ModuleQuina.arrCard.Count - 1

            strCard = ModuleQuina.arrCard(I)
            ' Each entry is read as five two-character numbers, so it must be at least 10
            ' characters long. For "0512233841" the pieces are "05", "12", "23", "38" and "41".
            strCardR5 = strCard.Substring(0, 2)
            strCardR4 = strCard.Substring(2, 2)
            strCardR3 = strCard.Substring(4, 2)
            strCardR2 = strCard.Substring(6, 2)
            strCardR1 = strCard.Substring(8, 2)

            ' intMatch is set to zero before each game is matched.
            ModuleQuina.intMatch = 0
            ModuleQuina.MatchQuinaQuina(strCardR5, strCardR4, strCardR3, strCardR2, strCardR1)

            intCountCardTemp = I
            ' manda cada super 6 para funcao de comparacao com todos os sorteios

            If fimBar = True Then
                ' Stopping mid-run skips the totals, the grid and the reset of cliqueComparar
                ' below.
                FecharBar(barThreadR)
                Exit Sub
            End If

        Next

        ' mostrar a quantidade de acertos
        lblTerno.Text = intTerno
        lblQuadra.Text = intQuadra
        lblQuina.Text = intQuina

        Cursor.Current = Cursors.Default

        txtAcerto.Visible = False
        dvwAcerto.Visible = True
        MostrarAcertosParaQuina()
        FecharBar(ModuleQuina.barThreadR)
        btnCompara.Enabled = False

        ' cliqueComparar returns to False only on this path, after the results are shown.
        cliqueComparar = False

    End Sub

    ''' <summary>
    ''' Six-number version of btnComparar_Click. Each arrCard entry is cut into six pieces at
    ''' offsets 0 to 10, so entries need 12 characters.
    ''' </summary>
    Private Sub btnComparar_ClickMEGA(sender As System.Object, e As System.EventArgs)

        ' verificar se existe jogos calculados
        If arrCard.Count < 1 Then Exit Sub

        LimparPanelAcertos()
        LimparTxtAcerto()

        Cursor.Current = Cursors.WaitCursor

        cliqueComparar = True

        Dim strReturn As String

        ' verificar se a data confere e se ja aconteceu o sorteio
        strReturn = NumeroSequencialUltimoSorteio()

        If strReturn = "0" Then
            Exit Sub
        End If

        lblRes.Text = strReturn
        ModuleQuina.arrSenaInt = New Integer(CInt(strReturn) - 1) {}
        ModuleQuina.arrQuinaInt = New Integer(CInt(strReturn) - 1) {}
        ModuleQuina.arrQuadraInt = New Integer(CInt(strReturn) - 1) {}
        ModuleQuina.arrSenaStr = New String(CInt(strReturn) - 1) {}
        ModuleQuina.arrQuinaStr = New String(CInt(strReturn) - 1) {}
        ModuleQuina.arrQuadraStr = New String(CInt(strReturn) - 1) {}

        ModuleQuina.barThreadR = New Thread(AddressOf ThreadBarCompararJogosSorteios)
        ModuleQuina.barThreadR.Name = "ThreadBarR"
        ModuleQuina.fimBar = False
        ModuleQuina.barThreadR.Start()

        Dim I As Integer

        Dim strCard As String
        Dim strCardR6 As String
        Dim strCardR5 As String
        Dim strCardR4 As String
        Dim strCardR3 As String
        Dim strCardR2 As String
        Dim strCardR1 As String

        For I = 0 To ModuleQuina.arrCard.Count - 1

            strCard = ModuleQuina.arrCard(I)
            strCardR6 = strCard.Substring(0, 2)
            strCardR5 = strCard.Substring(2, 2)
            strCardR4 = strCard.Substring(4, 2)
            strCardR3 = strCard.Substring(6, 2)
            strCardR2 = strCard.Substring(8, 2)

            ModuleQuina.intMatch = 0
            strCardR1 = strCard.Substring(10, 2)
            ModuleQuina.MatchSena(strCardR6, strCardR5, strCardR4, strCardR3, strCardR2, strCardR1)

            intCountCardTemp = I
            ' manda cada super 6 para funcao de comparacao com todos os sorteios

            If fimBar = True Then
                FecharBar(barThreadR)
                Exit Sub
            End If

        Next

        ' mostrar a quantidade de acertos
        lblTerno.Text = intQuadra
        lblQuadra.Text = intQuina
        lblQuina.Text = intSena

        Cursor.Current = Cursors.Default

        txtAcerto.Visible = False
        dvwAcerto.Visible = True
        MostrarAcertosParaSena()
        FecharBar(ModuleQuina.barThreadR)
        btnCompara.Enabled = False

        cliqueComparar = False

    End Sub

    ''' <summary>
    ''' The printer and page dialogs run first. Cancel in either one ends the method before the
    ''' header is configured or the preview opens.
    ''' </summary>
    Private Sub btnPreviewList_Click(sender As System.Object, e As System.EventArgs)

        Dim dlgR As DialogResult
        Dim frmP As New frmPrint

        ' The dialog opens on the document's current printer, and its choice is copied back once
        ' the dialog is accepted.
        frmP.PrintDialog1.PrinterSettings = frmP.PrintDocumentList.PrinterSettings
        dlgR = frmP.PrintDialog1.ShowDialog()

        If dlgR = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        frmP.PrintDocumentList.PrinterSettings = frmP.PrintDialog1.PrinterSettings
        frmP.PageSetupDialog1.PageSettings = frmP.PrintDocumentList.DefaultPageSettings

        dlgR = frmP.PageSetupDialog1.ShowDialog()
        If dlgR = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        frmP.PrintDocumentList.DefaultPageSettings = frmP.PageSetupDialog1.PageSettings

        ' Header setup runs only after both dialogs have been accepted.
        ConfigurarCabecalho()

        frmP.PrintPreviewDialogMega.Document = frmP.PrintDocumentList
        frmP.PrintPreviewDialogMega.ShowDialog()

    End Sub

#End Region ' End Card Tests

End Class

' Code in this part of the form turns stored games and draw results into on-screen text, totals
' and saved files. Games held in arrCard are formatted into lstJogosCalculados while a
' progress-bar thread runs. The shared fimBar flag is cleared before each run and polled on every
' entry, so it can stop the fill. Draw records in arrResultado, between the 1-based bounds
' intSeqInicial and intSeqFinal, are cut into fixed-width fields and added to dgvResultado with
' sorted numbers. Two save handlers build a header line, loop a SaveFileDialog until a target is
' confirmed, then write the header plus items or games.
Imports System.IO
Imports System.Collections.Generic

Partial Public Class frmMainFlow
    Inherits System.Windows.Forms.Form

    '*****************************************************************************************
    Public Function OrdenarSeisDezenasOLDOLD(ByVal strDezenas As String) As String

        ' Reads six two-digit fields, sorts them numerically and re-pads them, e.g. "451203330108"
        ' gives 45,12,03,33,01,08, then 1,3,8,12,33,45, then "010308123345". The input must be at
        ' least 12 characters long.
        Try

            Dim num1 As Integer = Int32.Parse(strDezenas.Substring(0, 2))
            Dim num2 As Integer = Int32.Parse(strDezenas.Substring(2, 2))
            Dim num3 As Integer = Int32.Parse(strDezenas.Substring(4, 2))
            Dim num4 As Integer = Int32.Parse(strDezenas.Substring(6, 2))
            Dim num5 As Integer = Int32.Parse(strDezenas.Substring(8, 2))
            Dim num6 As Integer = Int32.Parse(strDezenas.Substring(10, 2))

            Dim arr(5) As Integer
            arr(0) = num1
            arr(1) = num2
            arr(2) = num3
            arr(3) = num4
            arr(4) = num5
            arr(5) = num6

            Array.Sort(arr)

            Dim dez1, dez2, dez3, dez4, dez5, dez6 As String

            ' The "0#" pattern keeps one-digit values two characters wide, so the result is always
            ' 12 characters, like the input.
            dez1 = Format(CInt(arr.GetValue(0)), "0#")
            dez2 = Format(CInt(arr.GetValue(1)), "0#")
            dez3 = Format(CInt(arr.GetValue(2)), "0#")
            dez4 = Format(CInt(arr.GetValue(3)), "0#")
            dez5 = Format(CInt(arr.GetValue(4)), "0#")
            dez6 = Format(CInt(arr.GetValue(5)), "0#")

            Dim strJogoOrdenado As String = dez1 & dez2 & dez3 & dez4 & dez5 & dez6

            Return strJogoOrdenado

        Catch ex As Exception

            ' A short or non-numeric input is returned unchanged, so callers get the original text
            ' back rather than an error.
            Return strDezenas

        End Try

    End Function

    '***************************************************************************
    Public Sub ThreadBarJoinQuinaToSena()

        ' The bar counts from 0 to 200 in steps of 1, and ShowDialog blocks whichever thread runs
        ' this until the dialog closes.
        Dim frmBar As New frmBarJoin
        frmBar.pB.Maximum = 200
        frmBar.pB.Minimum = 0
        frmBar.pB.Step = 1
        frmBar.ShowDialog()

    End Sub
    '***************************************************************************
    Private Function ExisteDezenasEmArray(ByVal dezenas As String) As Boolean

        ' An empty arrJoinSena answers False at once, without calling CompararDezenas.
        If arrJoinSena.Count < 1 Then
            Return False
        End If
        Dim idx As Integer = 0
        Dim dezArr As String
        Dim resultado As Integer
        ' A linear scan that stops at the first stored entry for which CompararDezenas returns 6.
        ' Results 0 to 5, and any other value, move on to the next entry.
        For idx = 0 To arrJoinSena.Count - 1
            dezArr = arrJoinSena(idx)
            resultado = CompararDezenas(dezenas, dezArr)
            Select Case resultado
                Case 0, 1, 2, 3, 4, 5
                Case 6
                    Return True
            End Select
        Next
        Return False
    End Function
    Sub MostrarQuinaFechada()

        ' fimBar is cleared before the thread starts, so a cancel left over from an earlier run
        ' does not stop this one.
        barThread = New Threading.Thread(AddressOf ThreadBarCalcularJogos)
        barThread.Name = "ThreadBar"
        fimBar = False
        barThread.Start()
        ' Join makes the calling thread wait until ThreadBarCalcularJogos returns, so
        ' frmQuinaFechada only opens after that work ends.
        barThread.Join()

        Dim frmFechada As New frmQuinaFechada
        frmFechada.ShowDialog()

    End Sub
    Public Sub MostrarQuinaFormatada()

        ' Unlike MostrarQuinaFechada, the bar thread is not waited on here. The list below is
        ' filled on the calling thread while the bar thread runs.
        barThread = New Threading.Thread(AddressOf ThreadBarCalcularJogos)
        barThread.Name = "ThreadBar"
        fimBar = False
        barThread.Start()

        If barThread Is Threading.Thread.CurrentThread Then
            barThread.Join()
        End If

        Dim i As Integer
        Dim interador As String
        Dim itemJogo As String

        ' Under Mono each Add lays out and repaints the whole list unless updates are suspended.
        lstJogosCalculados.BeginUpdate()
        For i = 0 To arrCard.Count - 1

            ' Cancel path: EndUpdate runs first so the list is not left suspended, then the bar
            ' closes, the frame is cleared and the user is told.
            If fimBar Then
                lstJogosCalculados.EndUpdate()
                FecharBar(barThread)
                LimparFrameMega()
                Dim msg As String = "Operação -Calculando Jogos- foi cancelada..."

                MsgBox(msg)
                Exit Sub
            End If

            interador = String.Empty
            itemJogo = arrCard(i).ToString
            ' Each entry must have at least 10 characters. It is shown as five two-digit groups,
            ' e.g. "0107152230" becomes "01 - 07 - 15 - 22 - 30".
            itemJogo = itemJogo.Substring(0, 2) & " - " & itemJogo.Substring(2, 2) & " - " & itemJogo.Substring(4, 2) & " - " & itemJogo.Substring(6, 2) & " - " & itemJogo.Substring(8, 2)

            ' totalJogos is read from the list's item count, so it also counts any items that were
            ' already in the list.
            lstJogosCalculados.Items.Add(itemJogo)

            'total de jogos calculados
            totalJogos = lstJogosCalculados.Items.Count

        Next
        lstJogosCalculados.EndUpdate()

        ' If totalJogos is zero or less, a three-line notice is put in the list instead of games.
        If totalJogos <= 0 Then
            lstJogosCalculados.Items.Add("Não foi possível criar jogos")
            lstJogosCalculados.Items.Add("para as Dezenas selecionadas")
            lstJogosCalculados.Items.Add("e o Critério escolhido.")
        End If

        FecharBar(barThread)
        Cursor.Current = Cursors.Default

        ' The count is stored as label text and read back by Convert.ToInt32 below to price the
        ' set.
        lblTotal.Text = arrCard.Count

        Dim total As Integer
        Dim valor1jogo As String
        Dim valor1fltqtd As Single
        Dim vrTotal As Single

        Try
            ' Price is the game count times arrValores(0) read as a Single, e.g. 12 × 2.5 = 30,
            ' shown as "30.00" with culture-dependent separators. Any conversion failure, or an
            ' empty arrValores, hides the label instead of reporting an error.
            total = Convert.ToInt32(lblTotal.Text)
            valor1jogo = arrValores(0)
            valor1fltqtd = Convert.ToSingle(arrValores(0))

            vrTotal = total * valor1fltqtd

            ' The "###,###,##0.00" pattern adds group separators and always gives two decimals,
            ' with at least "0.00".
            lblValorTotal.Text = Format(vrTotal, "###,###,##0.00")
            lblValorTotal.Visible = True

        Catch ex As Exception
            lblValorTotal.Visible = False
        End Try

    End Sub
    Public Sub MostrarSenaFormatada()

        ' Follows the same flow as MostrarQuinaFormatada: the bar thread runs without a Join, and
        ' fimBar is checked before each entry is added.
        barThread = New Threading.Thread(AddressOf ThreadBarCalcularJogos)
        barThread.Name = "ThreadBar"
        fimBar = False
        barThread.Start()

        Dim i As Integer
        Dim interador As String
        Dim itemJogo As String

        For i = 0 To arrCard.Count - 1

            ' On cancel the bar is closed and the frame cleared before the message, and the totals
            ' below are skipped.
            If fimBar Then
                FecharBar(barThread)
                LimparFrameMega()
                Dim msg As String = "Operação -Calculando Jogos- foi cancelada..."
                MsgBox(msg)
                Exit Sub
            End If

            interador = String.Empty
            itemJogo = arrCard(i).ToString
            itemJogo = itemJogo.Substring(0, 2) & " - " & itemJogo.Substring(2, 2) & " - " & itemJogo.Substring(4, 2) & " - " & itemJogo.Substring(6, 2) & " - " & itemJogo.Substring(8, 2)

            lstJogosCalculados.Items.Add(itemJogo)

            'total de jogos calculados
            totalJogos = lstJogosCalculados.Items.Count

        Next

        If totalJogos <= 0 Then
            lstJogosCalculados.Items.Add("Não foi possível criar jogos")
            lstJogosCalculados.Items.Add("para as Dezenas selecionadas")
            lstJogosCalculados.Items.Add("e o Critério escolhido.")
        End If

        FecharBar(barThread)
        Cursor.Current = Cursors.Default

        lblTotal.Text = arrCard.Count

        Dim total As Integer
        Dim valor1jogo As String
        Dim valor1fltqtd As Single
        Dim vrTotal As Single

        ' Same pricing as the five-number view: count times arrValores(0). Any failure hides
        ' lblValorTotal.
        Try
            total = Convert.ToInt32(lblTotal.Text)

            valor1jogo = arrValores(0)

            valor1fltqtd = Convert.ToSingle(arrValores(0))

            vrTotal = total * valor1fltqtd

            lblValorTotal.Text = Format(vrTotal, "###,###,##0.00")
            lblValorTotal.Visible = True

        Catch ex As Exception
            lblValorTotal.Visible = False
        End Try

    End Sub
    Private Sub frmMega_Activated(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MostrarResultados()

        ' With no records both bounds are reset to 0 and nothing is added to the grid.
        If arrResultado.Length <= 0 Then
            intSeqFinal = 0
            intSeqInicial = 0
        Else

            Dim nn As Integer
            Dim str As String = ""

            ' The bounds are 1-based and inclusive, e.g. intSeqInicial=3 and intSeqFinal=5 read
            ' array indices 2, 3 and 4.
            For nn = intSeqInicial - 1 To intSeqFinal - 1
                str = CStr(arrResultado.GetValue(nn))

                Dim strSeq As String = ""
                Dim i As Integer = 0
                Dim s As String

                'separar a sequencia e o concurso
                For i = 0 To 3  '****alterado de 4 o highbound para 3
                    ' The sequence field is at most four non-blank characters at the start. i ends
                    ' on the first blank, or at 4 if all four are filled. Either way i+1 is where
                    ' the numbers begin.
                    s = Trim(str.Substring(i, 1))
                    If s = "" Then
                        Exit For
                    End If
                    strSeq = strSeq & s
                Next

                'separar os valores em vetores e ordenar
                Dim par As String = str.Substring(i + 1, 15)
                ' The fields sit at offsets 0, 3, 6, 9 and 12, one space apart. E.g. record "123
                ' 41 05 60 17 22 …" gives i=3 and the field "41 05 60 17 22 ", which sorts to "05
                ' 17 22 41 60".
                Dim cpo1 As Integer = Int32.Parse(par.Substring(0, 2))
                Dim cpo2 As Integer = Int32.Parse(par.Substring(3, 2))
                Dim cpo3 As Integer = Int32.Parse(par.Substring(6, 2))
                Dim cpo4 As Integer = Int32.Parse(par.Substring(9, 2))
                Dim cpo5 As Integer = Int32.Parse(par.Substring(12, 2))

                Dim arvalores(4) As Integer
                arvalores(0) = cpo1
                arvalores(1) = cpo2
                arvalores(2) = cpo3
                arvalores(3) = cpo4
                arvalores(4) = cpo5

                Array.Sort(arvalores)

                Dim p1, p2, p3, p4, p5 As String

                p1 = Format(CInt(arvalores.GetValue(0)), "0#")
                p2 = Format(CInt(arvalores.GetValue(1)), "0#")
                p3 = Format(CInt(arvalores.GetValue(2)), "0#")
                p4 = Format(CInt(arvalores.GetValue(3)), "0#")
                p5 = Format(CInt(arvalores.GetValue(4)), "0#")

                par = p1 & " " & p2 & " " & p3 & " " & p4 & " " & p5

                'separar data
                Dim strDta As String = str.Substring(i + 16, 10)

                'chamar funcao de retorno de acertos e exibir em grid
                Dim arrRetorno As Array = CriterioDeAcertoDoResultadoNew(par)
                Dim ac As String = ""
                Dim list As String = ""

                ac = CStr(arrRetorno.GetValue(0))
                list = CStr(arrRetorno.GetValue(1))

                dgvResultado.Rows.Add(strSeq, strDta, par, ac, list)
            Next

            ' The label shows the upper bound of the range just shown, not the number of rows
            ' added.
            lblRes.Text = CStr(intSeqFinal)

        End If

    End Sub
    Private Sub MostrarResultadosMEGA()

        ' Same record walk as MostrarResultados, but with six numbers: an 18-character field at
        ' i+1 and the 10-character date at i+19.
        If arrResultado.Length <= 0 Then
            intSeqFinal = 0
            intSeqInicial = 0
        Else

            Dim nn As Integer
            Dim str As String = ""

            For nn = intSeqInicial - 1 To intSeqFinal - 1
                str = CStr(arrResultado.GetValue(nn))

                Dim strSeq As String = ""
                Dim i As Integer = 0
                Dim s As String

                'separar a sequencia e o concurso
                For i = 0 To 3  '****alterado de 4 o highbound para 3
                    s = Trim(str.Substring(i, 1))
                    If s = "" Then
                        Exit For
                    End If
                    strSeq = strSeq & s
                Next

                'separar os valores em vetores e ordenar
                Dim par As String = str.Substring(i + 1, 18)
                ' The six fields sit at offsets 0, 3, 6, 9, 12 and 15. E.g. "33 02 47 10 58 21 "
                ' sorts to "02 10 21 33 47 58" before going into the grid.
                Dim cpo1 As Integer = Int32.Parse(par.Substring(0, 2))
                Dim cpo2 As Integer = Int32.Parse(par.Substring(3, 2))
                Dim cpo3 As Integer = Int32.Parse(par.Substring(6, 2))
                Dim cpo4 As Integer = Int32.Parse(par.Substring(9, 2))
                Dim cpo5 As Integer = Int32.Parse(par.Substring(12, 2))
                Dim cpo6 As Integer = Int32.Parse(par.Substring(15, 2))
                Dim arvalores(5) As Integer
                arvalores(0) = cpo1
                arvalores(1) = cpo2
                arvalores(2) = cpo3
                arvalores(3) = cpo4
                arvalores(4) = cpo5
                arvalores(5) = cpo6
                Array.Sort(arvalores)
                Dim p1, p2, p3, p4, p5, p6 As String
                p1 = Format(CInt(arvalores.GetValue(0)), "0#")
                p2 = Format(CInt(arvalores.GetValue(1)), "0#")
                p3 = Format(CInt(arvalores.GetValue(2)), "0#")
                p4 = Format(CInt(arvalores.GetValue(3)), "0#")
                p5 = Format(CInt(arvalores.GetValue(4)), "0#")
                p6 = Format(CInt(arvalores.GetValue(5)), "0#")
                par = p1 & " " & p2 & " " & p3 & " " & p4 & " " & p5 & " " & p6

                'separar data
                Dim strDta As String = str.Substring(i + 19, 10)

                'chamar funcao de retorno de acertos e exibir em grid
                Dim arrRetorno As Array = CriterioDeAcertoDoResultadoNew(par)
                Dim ac As String = ""
                Dim list As String = ""

                ac = CStr(arrRetorno.GetValue(0))
                list = CStr(arrRetorno.GetValue(1))

                dgvResultado.Rows.Add(strSeq, strDta, par, ac, list)
            Next

            lblRes.Text = CStr(intSeqFinal)

        End If

    End Sub

    Private Sub btnCriterio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCriterio.Click

        Help.ShowHelp(Me, "ajuda/quinaFiltro.chm")

    End Sub

    Private Sub tstSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstSair.Click

        Me.Close()

    End Sub

    Private Sub tstAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstAjuda.Click

        Help.ShowHelp(Me, "ajuda/quinaMax.chm")

    End Sub

    Private Sub tstEstatistica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstEstatistica.Click

        frmEstatisticas.Show()

    End Sub

    Private Sub tstSalvar_Click_OLD(ByVal sender As Object, ByVal e As System.EventArgs)

        'primeiro, obter as dezenas selecionadas
        Dim arrDezNew As New ArrayList
        Dim i, j As Integer
        Dim verifica As Boolean
        Dim bcolor As Color
        Dim txtDezena As New TextBox
        For Each txtDezena In pnlN.Controls
            bcolor = txtDezena.BackColor
            verifica = bcolor.Equals(Color.Black)
            If verifica Then
                arrDezNew.Add(txtDezena.Text)
            End If
        Next

        ' This runs before arrDezFixas is read below, so whatever it sets up counts toward the
        ' minimum and is written out.
        VerificarDezenasFixas()

        Dim strCabec As String = "quina"
        Dim msg As String = "Selecione, pelo menos, 5 dezenas (incluindo as fixas)."
        'obter as dezenas para salvar
        Dim dezArr As Integer = arrDezNew.Count
        Dim dezFixas As Integer = arrDezFixas.Length

        ' At least five numbers are needed, with selected and fixed counted together, e.g. 3
        ' selected plus 2 fixed passes.
        If dezArr + dezFixas < 5 Then
            MsgBox(msg, MsgBoxStyle.Information, "Salvar...")
            Exit Sub
        End If
        ' The header is "quina" followed by the selected numbers with no separator, e.g.
        ' "quina051233". The second line is the fixed numbers, joined the same way.
        For i = 0 To arrDezNew.Count - 1
            strCabec = strCabec & arrDezNew(i)
        Next

        Dim strItens As String = String.Empty
        For j = 0 To arrDezFixas.Count - 1
            strItens = strItens & arrDezFixas(j).ToString
        Next

        Dim appPath As String
        appPath = Application.StartupPath

        ' A failure to create the folder is ignored, and the dialog below then falls back to the
        ' startup path.
        If My.Computer.FileSystem.DirectoryExists(appPath & "\Meus Jogos") Then
        Else
            Try
                My.Computer.FileSystem.CreateDirectory(appPath & "\Meus Jogos")
            Catch ex As Exception
            End Try
        End If

        Dim filename As String = ""
        Dim continuar As Boolean = False
        Dim sairSave As Boolean = False
        ' The dialog's own overwrite prompt is off and replaced by an OK/Cancel message. Cancel
        ' there, or an empty file name, reopens the dialog. Cancel on the dialog leaves without
        ' writing.
        While sairSave = False

            Dim dlgsave As New SaveFileDialog
            dlgsave.Filter = "Jogos da quina(*.qna)|*.qna"
            dlgsave.Title = "Salvar jogo da Quina"
            If My.Computer.FileSystem.DirectoryExists(appPath & "\Meus Jogos") Then
                dlgsave.InitialDirectory = appPath & "\Meus Jogos"
            Else
                dlgsave.InitialDirectory = appPath
            End If

            dlgsave.OverwritePrompt = False

            Dim resp As DialogResult = dlgsave.ShowDialog
            If resp = DialogResult.OK Then
                If dlgsave.FileName.Length > 0 Then
                    filename = dlgsave.FileName
                    Dim fi As New FileInfo(filename)
                    If fi.Exists = True Then
                        Dim msgText As String = filename & vbCrLf & " já existe!!!" & vbCrLf & "O arquivo será sobreescrito."
                        Dim rs As MsgBoxResult = MsgBox(msgText, MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "O Arquivo já existe...")
                        If rs = MsgBoxResult.Ok Then
                            sairSave = True
                        Else
                            sairSave = False
                        End If
                    Else
                        sairSave = True
                    End If
                Else
                    sairSave = False

                End If
            Else
                Exit Sub

            End If

        End While

        Try
            ' FileMode.Create truncates an existing file. Each nested Try reports its own failure
            ' to open, wrap or write the file, then exits before the success message.
            Dim f As New FileStream(filename, FileMode.Create, FileAccess.Write)
            Try
                ' Encoding.Default writes with the system's default code page, so accented text
                ' depends on the machine's settings.
                Dim sw As New StreamWriter(f, System.Text.Encoding.Default)
                Try
                    sw.WriteLine(strCabec)

                    sw.WriteLine(strItens)

                    sw.Close()
                Catch exWrite As Exception
                    MsgBox("Jogo não foi gravado." & vbCrLf & _
                        "O sistema retornou: " & exWrite.Message, MsgBoxStyle.Critical, "ERRO...")
                    Exit Sub

                Finally
                    f.Close()
                    sw.Close()
                End Try

            Catch exopenwrite As Exception
                MsgBox("Jogo não foi gravado." & vbCrLf & _
                    "O sistema retornou: " & exopenwrite.Message, MsgBoxStyle.Critical, "ERRO...")
                Exit Sub
            End Try

        Catch exopen As Exception
            MsgBox("Jogo não foi gravado." & vbCrLf & _
                "O sistema retornou: " & exopen.Message, MsgBoxStyle.Critical, "ERRO...")
            Exit Sub
        End Try

        ' Reached only when no catch above fired.
        MsgBox("Jogo da Quina salvo com sucesso!", MsgBoxStyle.Information, "Jogo salvo...")


    End Sub
    Private Sub tstSalvar_ClickOLD(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim strCabec As String = "megasena"
        Dim msg As String = "Escolha 6 ou mais dezenas e clique -CalcularJogos-." & vbCrLf & _
                            "Após o cálculo, clique -Salvar-." & vbCrLf & _
                            "Serão gravadas as dezenas escolhidas, os jogos calculados e critérios selecionados."
        ' Saving needs both a non-empty list and at least one calculated game. Or checks both
        ' sides every time.
        If lstJogosCalculados.Items.Count < 1 Or arrCard.Count < 1 Then
            MsgBox(msg, MsgBoxStyle.Information, "Para salvar seu jogo...")
        Else

            'obter as dezenas para salvar
            Dim nums As Integer = 0
            Dim a As Integer
            Dim st As String = ""

            'quantidade de dezenas escolhidas para jogo mega da virada
            nums = ModuleQuina.arrNum.Count
            ' At least six chosen numbers are required, counted from ModuleQuina.arrNum.
            If nums < 6 Then
                MsgBox(msg, MsgBoxStyle.Information, "Para salvar seu jogo...")
            Else

                For a = 0 To ModuleQuina.arrNum.Count - 1
                    strCabec &= ModuleQuina.arrNum(a)
                Next

                'obter a quantidade de jogos e colocar na variavel mensagem
                strCabec += "-"
                ' The header grows to "megasena" + numbers + "-" + game count + "-" + criterion
                ' code, e.g. "megasena010203040506-12-012".
                strCabec += ModuleQuina.totalJogos & "-"

                'obter o criterio escolhido
                st = ""
                ' Criterion code: "10" or "01" from the first radio group, then one digit 0 to 4
                ' from the second. A group with nothing checked adds nothing to the code.
                If rdQuina.Checked = True Then
                    st = "10"
                ElseIf rdQuadra.Checked = True Then
                    st = "01"
                End If

                If rdTodas.Checked = True Then
                    st = st + "0"
                ElseIf rdUmaUma.Checked = True Then
                    st = st + "1"
                ElseIf rdDuasUma.Checked = True Then
                    st = st + "2"
                ElseIf rdUmaDuas.Checked = True Then
                    st = st + "3"
                ElseIf rdDuasDuas.Checked = True Then
                    st = st + "4"
                End If

                strCabec += st

                Dim filename As String = ""
                Dim continuar As Boolean = False
                Dim sairSave As Boolean = False

                ' Same confirm loop as the other save handler. A declined overwrite reopens the
                ' dialog, and a cancelled dialog leaves the method.
                While sairSave = False

                    Dim dlgsave As New SaveFileDialog
                    dlgsave.Filter = "Jogos da megasena(*.mse)|*.mse"
                    dlgsave.Title = "Salvar jogo da Megasena"
                    ' The dialog starts in ModuleQuina.strPathApp, and no folder is created first
                    ' here.
                    dlgsave.InitialDirectory = ModuleQuina.strPathApp
                    dlgsave.OverwritePrompt = False

                    Dim resp As DialogResult = dlgsave.ShowDialog
                    If resp = DialogResult.OK Then
                        If dlgsave.FileName.Length > 0 Then
                            filename = dlgsave.FileName
                            Dim fi As New FileInfo(filename)
                            If fi.Exists = True Then
                                Dim msgText As String = filename & vbCrLf & " já existe!!!" & vbCrLf & "O arquivo será sobreescrito."
                                Dim rs As MsgBoxResult = MsgBox(msgText, MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "O Arquivo já existe...")
                                If rs = MsgBoxResult.Ok Then
                                    sairSave = True
                                Else
                                    sairSave = False
                                End If
                            Else
                                sairSave = True
                            End If
                        Else
                            sairSave = False

                        End If
                    Else
                        Exit Sub

                    End If

                End While


                Try
                    Dim f As New FileStream(filename, FileMode.Create, FileAccess.Write)
                    Try
                        Dim sw As New StreamWriter(f, System.Text.Encoding.Default)
                        Try
                            sw.WriteLine(strCabec)
                            Dim i As Integer
                            ' After the header, each arrCard entry goes on its own line in list
                            ' order. strCabec is reused to hold each one.
                            For i = 0 To arrCard.Count - 1
                                strCabec = arrCard(i)
                                sw.WriteLine(strCabec)
                            Next

                            sw.Close()

                        Catch exWrite As Exception
                            MsgBox("ERRO GRAVANDO jogos da Megasena: " & vbCrLf & filename & vbCrLf & _
                                exWrite.Message, MsgBoxStyle.Critical, "ERRO DE GRAVAÇÃO...")
                            Exit Sub

                        Finally
                            f.Close()
                            sw.Close()
                        End Try

                    Catch exopenwrite As Exception
                        MsgBox("ERRO GRAVANDO jogos da Megasena: " & vbCrLf & filename & vbCrLf & _
                             exopenwrite.Message, MsgBoxStyle.Critical, "ERRO DE GRAVAÇÃO...")
                        Exit Sub
                    End Try

                Catch exopen As Exception
                    MsgBox("ERRO GRAVANDO jogos da Megasena: " & vbCrLf & filename & vbCrLf & _
                         exopen.Message, MsgBoxStyle.Critical, "ERRO DE GRAVAÇÃO...")
                    Exit Sub
                End Try

                ' Shown only after every nested Try completes without an exception.
                MsgBox("Jogos da MegaSena salvos com sucesso!", MsgBoxStyle.Information, "Jogos salvos...")

            End If

        End If

    End Sub


End Class

' Main window of the program: its picture and buttons open the other forms, some modally and some
' as modeless default instances. On load it stores the application folder and a hex serial string
' in shared variables. Opening saved games reads a .mse file chosen in OpenFileDialog1 and checks
' its "megasena" header. It then parses the first line into the shared criterion and number list,
' copies the remaining lines into arrCardFromSalvos, and only then shows frmMega modally. The
' FileOk handler performs the file existence check that the dialog setup turns off.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.ComponentModel
Imports System.IO

Public Class frmMdi

    ''' <summary>
    ''' Gives a new frmMega a blank 32-bit ARGB bitmap the size of the form as its background.
    ''' Nothing is drawn through gr before the dialog opens. Every object is disposed only after
    ''' ShowDialog returns, because the modal form uses the bitmap while it is open.
    ''' </summary>
    Private Sub picMega_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMega.Click

        Dim frmMega1 As QuinaMax.frmMega = New QuinaMax.frmMega()

        'Set up our pens
        Dim blackPen As New Pen(Color.Black)
        Dim frontPen As New Pen(Color.LightGray, 1)
        Dim BackPen As New Pen(Color.Red, 1)
        'Set up our brushes
        Dim br As SolidBrush = New SolidBrush(Color.Black)
        Dim bm As Bitmap = New Bitmap(frmMega1.Width, frmMega1.Height, PixelFormat.Format32bppArgb)
        frmMega1.BackgroundImage = bm
        'We instantiate a graphics object and declare its
        'context by passing it a bitmap object below.
        Dim gr As Graphics = Graphics.FromImage(bm)
        frmMega1.ShowDialog()
        gr.Dispose()
        frmMega1.Dispose()
        bm.Dispose()
        br.Dispose()
        blackPen.Dispose()
        frontPen.Dispose()
        BackPen.Dispose()

    End Sub

    ''' <summary>
    ''' This method has no Handles clause, so it runs only if it is attached to an event some other
    ''' way.
    ''' </summary>
    Private Sub lblAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'atualizar resultados via internet
        Dim frmWebAtualizar As QuinaMax.frmAtualizarInternet = New frmAtualizarInternet
        frmWebAtualizar.ShowDialog()
    End Sub

    Private Sub btnideias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIdeias.Click

    End Sub

    ''' <summary>
    ''' Stores Application.StartupPath in strPathApp, which btnMeusJogos_Click uses as the initial
    ''' folder of the open dialog.
    ''' </summary>
    Private Sub frmMdi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        strPathApp = Application.StartupPath

        Dim strSaida As String
        Dim strNumber As String
        Dim lngNumberFinal As Long
        'gera numero serial da licença do programa
        strNumber = "AAAAAA"
        ' Both literals are parsed as hexadecimal into Long values and added together. Hex then
        ' turns the sum back into an uppercase hex string, which becomes strSerialLicenca.
        Dim lngValor1 = CLng("&H" & strNumber)
        strNumber = "&H73726D6E"
        Dim lngValor2 = CLng(strNumber)
        lngNumberFinal = lngValor1 + lngValor2
        strSaida = Hex(lngNumberFinal)
        strSerialLicenca = strSaida
    End Sub


    ''' <summary>
    ''' btnMeusJogos_Click sets CheckFileExists to False, so this handler does the existence check
    ''' instead. Setting e.Cancel keeps the dialog open, so the user can choose another file.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        'valida o arquivo selecionado pelo usuário
        If System.IO.File.Exists(OpenFileDialog1.FileName) = False Then
            MsgBox("Selecione um arquivo com jogos da mega-sena(.mse)!", vbOKOnly, "Arquivo inválido...")
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Parses the header line of a saved game. The first 8 characters, the "megasena" tag, are
    ''' skipped, and the rest is split on "-". Field 0 is the number string, field 1 is a date and
    ''' field 2 is the criterion; any later fields are ignored. For example, "megasena0510-d-c"
    ''' gives numbers "0510", date "d" and criterion "c".
    ''' </summary>
    Private Sub PrimeiraLinhaJogoSalvo(ByVal strLinha As String)
        Dim intI As Integer
        Dim Prognostico As String = ""
        Dim strChar As String
        Dim strCriterioLinha As String = ""
        Dim strData As String = ""
        Dim strNumem As String = ""
        Dim intC As Integer = 0
        Try
            For intI = 8 To strLinha.Length - 1
                strChar = strLinha.Substring(intI, 1)
                If strChar <> "-" Then
                    strNumem = strNumem & strChar
                End If
                ' The end-of-line test flushes the final field, which has no trailing "-".
                If strChar = "-" Or intI = strLinha.Length - 1 Then
                    Select Case intC
                        Case 0
                            Prognostico = strNumem
                        Case 1
                            strData = strNumem
                        Case 2
                            strCriterioLinha = strNumem
                    End Select
                    intC = intC + 1
                    strNumem = ""
                End If
            Next
            Dim intJ As Integer
            ' strCriterio is assigned before the pair loop, so it keeps its value even if that
            ' loop throws.
            strCriterio = strCriterioLinha
            Dim strPrognostico As String
            arrNumFromPrognostico.Clear()
            ' Cuts the number string into two-character pieces: "0510" becomes "05" and "10". A
            ' string of odd length makes Substring throw, and the Catch below handles it.
            For intJ = 0 To Prognostico.Length - 1 Step 2
                strPrognostico = Prognostico.Substring(intJ, 2)
                arrNumFromPrognostico.Add(strPrognostico)
            Next

        Catch ex As Exception
            MsgBox("Arquivo da Megasena está corrompido." & vbCrLf & "Tentando recuperar os dados...", vbOKOnly + vbCritical, "Arquivo com problemas...")
        End Try

    End Sub

    Private Sub picMega_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMega.MouseHover

        ToolTip1.SetToolTip(Me.picMega, "Clique para iniciar...")

    End Sub

    Private Sub btnDireito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDireito.Click
        ' Shows the default instance without a dialog, so the main window stays usable.
        frmAjuda.Show()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub btnJogar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJogar.Click
        ' Reuses the picture click path, so both controls open the same new-game form.
        picMega_Click(sender, e)
    End Sub

    Private Sub btnMeusJogos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeusJogos.Click
        Dim frmMega1 As QuinaMax.frmMega
        OpenFileDialog1.InitialDirectory = strPathApp
        OpenFileDialog1.Filter = "Arquivos da Megasena (*.mse)|*.mse"
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Abrir arquivo com jogos da Megasena"

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                Dim myFile As FileInfo = My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName)
                'carrega arquivo completo
                arrString = System.IO.File.ReadAllLines(myFile.FullName)
                ' An empty file makes GetValue(0) throw, and a first line shorter than 8
                ' characters makes Substring throw. The Catch below handles both cases and the
                ' method exits.
                Dim strLinha As String = arrString.GetValue(0)
                Dim strSuposto As String = strLinha.Substring(0, 8)
                If strSuposto <> "megasena" Then
                    MsgBox("Erro ao abrir o arquivo. " & OpenFileDialog1.FileName, vbOKOnly, "Não é possível ler o arquivo...")
                    Exit Sub
                End If
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("Não foi possível ler arquivo do disco." & vbCrLf & "Erro original: " & ex.Message)
                Exit Sub
            Finally

            End Try


            Dim strLinJogoSalvo As String
            strLinJogoSalvo = arrString.GetValue(0)
            ' The header must be parsed and the shared lists filled before frmMega is created
            ' further down.
            PrimeiraLinhaJogoSalvo(strLinJogoSalvo)

            Dim strJogoSalvo As String
            arrCardFromSalvos.Clear()
            ' Every line after the header is added, unparsed, as one saved card.
            For intI = 1 To arrString.Length - 1
                strJogoSalvo = arrString(intI)
                arrCardFromSalvos.Add(strJogoSalvo)
            Next

        Else

            Exit Sub

        End If

        frmMega1 = New frmMega
        frmMega1.ShowDialog()
        frmMega1.Dispose()
    End Sub

    Private Sub btnEstatistica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEstatistica.Click
        ' Opens the statistics form as a modeless default instance.
        frmEstatInicial.Show()
    End Sub
End Class

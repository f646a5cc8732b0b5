' Shows and edits the Quina bet price table, one text box per bet size from txt5 to txt15. On
' load, ModuleQuina.LerValoresDasApostas fills the shared array ModuleQuina.arrValores, and its 11
' entries are copied into the boxes. The KeyDown and KeyPress handlers work as a pair through the
' nonNumberEntered flag to make txt5, txt6, txt7 and txtDinheiro accept only digits, typed as
' cents. Saving derives every larger bet from the txt5 base value, rewrites valoresQuina.txt in
' the startup folder as a single hyphen-separated line, and copies the result back into
' ModuleQuina.arrValores and the boxes.
Imports System.IO

Public Class frmValorAposta

    ''' <summary>
    ''' Fallback line of 11 hyphen-separated values, written to the file when it is missing or
    ''' malformed. Each value is the first one times a multiplier used in btnSalvar_Click, for
    ''' example 0,75 × 21 = 15,75.
    ''' </summary>
    Private strValores As String = "0,75-4,50-15,75-42,00-94,50-189,00-346,50-594,00-965,25-1.501,50-2.252,25"
    ''' <summary>
    ''' Set by frmValorAposta_Load_old and compared against in btnSalvar_Click_OLD to warn when the
    ''' base value goes down.
    ''' </summary>
    Private valorAnterior As Single

    Private Sub frmValorAposta_Load(sender As Object, e As EventArgs) Handles Me.Load
        ModuleQuina.LerValoresDasApostas()

        txt5.Text = ModuleQuina.arrValores(0)
        txt6.Text = ModuleQuina.arrValores(1)
        txt7.Text = ModuleQuina.arrValores(2)
        txt8.Text = ModuleQuina.arrValores(3)
        txt9.Text = ModuleQuina.arrValores(4)
        txt10.Text = ModuleQuina.arrValores(5)
        txt11.Text = ModuleQuina.arrValores(6)
        txt12.Text = ModuleQuina.arrValores(7)
        txt13.Text = ModuleQuina.arrValores(8)
        txt14.Text = ModuleQuina.arrValores(9)
        txt15.Text = ModuleQuina.arrValores(10)

        ' Assigning txt5.Text above fires txt5_TextChanged, which enables Save, so the button has
        ' to be disabled after the boxes are filled.
        btnSalvar.Enabled = False
    End Sub

    Private Sub frmValorAposta_Load_old(sender As Object, e As EventArgs)
        LerCriarValorAposta()
        Try
            ' If txt5 does not parse, valorAnterior is 0, so no new value can trigger the
            ' lower-value warning.
            valorAnterior = Single.Parse(Trim(txt5.Text))
        Catch ex As Exception
            valorAnterior = 0
        End Try
    End Sub

    Private Sub txtDinheiro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDinheiro.Click, txt5.Click, txt6.Click, txt7.Click
        ' Moves the caret past the last character, so typed digits always act on the end of the
        ' amount.
        CType(sender, TextBox).SelectionStart = CType(sender, TextBox).Text.Length + 1
    End Sub

    Private Sub txtDinheiro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
          Handles txtDinheiro.KeyDown, txt5.KeyDown, txt6.KeyDown, txt7.KeyDown

        ' The flag is reset on every key, and KeyPress for the same keystroke reads it to decide
        ' whether to drop the character.
        nonNumberEntered = False
        Select Case e.KeyCode
            Case Keys.Enter
                Return    ' will be processed in KeyPress handler
            Case Keys.Back
                ' delete key pressed
                If CType(sender, TextBox).SelectionLength = CType(sender, TextBox).TextLength Then
                    ' Backspace with the whole text selected resets the amount to zero, and the
                    ' flag makes KeyPress discard the backspace character itself.
                    CType(sender, TextBox).Text = "0,00"
                    nonNumberEntered = True
                End If
            Case Keys.D0 To Keys.D9
                ' numeric keys pressed
                If CType(sender, TextBox).SelectionLength = CType(sender, TextBox).TextLength Then
                    ' A digit typed over a full selection clears the box, so KeyPress builds the
                    ' new amount from that digit alone.
                    CType(sender, TextBox).Text = ""
                End If
            Case Keys.NumPad0 To Keys.NumPad9
                ' numeric keys pressed
                If CType(sender, TextBox).SelectionLength = CType(sender, TextBox).TextLength Then
                    CType(sender, TextBox).Text = ""
                End If
            Case Keys.Tab
                Return
            Case Else
                ' hopefully do not accept anything non numeric also check for letters and signs like !,#; etc
                nonNumberEntered = True
                ' Any other key, including letters and punctuation, is suppressed here and again
                ' in KeyPress through the flag.
                e.Handled = True
        End Select
    End Sub

    Private Sub txtDinheiro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
          Handles txtDinheiro.KeyPress, txt5.KeyPress, txt6.KeyPress, txt7.KeyPress

        If nonNumberEntered = True Then
            ' try to stop further processing of unwanted character
            e.Handled = True
            Return
        End If

        Select Case e.KeyChar
            Case Chr(8) ' the backspace was pressed
                Dim stringFormatadaParaReconverter As String = Trim(CType(sender, TextBox).Text)
                Dim stringTipoPreco As String = RetiraFormatacao(stringFormatadaParaReconverter)
                ' Backspace drops the last digit of the unformatted string and reads the rest as
                ' cents, e.g. "12,34" gives "1234", then "123", which is 1.23 and is shown as
                ' "1,23".
                Dim numberString As String = stringTipoPreco.Remove(stringTipoPreco.Length - 1, 1)
                Dim longNumber As Long = Long.Parse(numberString)

                Dim actualValue As Double = longNumber / 100.0

                CType(sender, TextBox).Text = Format(actualValue, "###,###,##0.00")
                CType(sender, TextBox).SelectionStart = CType(sender, TextBox).Text.Length + 1

                e.Handled = True
            Case Chr(13) ' the return was pressed
                ' Enter moves focus only from txt5 to txt6 and from txt6 to txt7. In the other
                ' boxes it is left unhandled.
                If CType(sender, TextBox).Name.Equals("txt5") Then
                    txt6.Focus()
                    e.Handled = True
                ElseIf CType(sender, TextBox).Name.Equals("txt6") Then
                    txt7.Focus()
                    e.Handled = True
                End If

            Case Chr(48) To Chr(57)
                ' this is a number
                Dim newDigit As Char = e.KeyChar
                Dim stringFormatadaParaReconverter As String = Trim(CType(sender, TextBox).Text)
                ' The new digit is appended through InsereDigito and the whole string is read as
                ' cents, e.g. "1234" becomes 12.34.
                Dim numberString As String = InsereDigito(newDigit, stringFormatadaParaReconverter)

                Dim actualValue As Double = 0.0        'default

                Try
                    actualValue = Convert.ToInt64(numberString) / 100.0 'converte a string para int64
                Catch ex As Exception
                    ' If the digit string cannot be converted to Int64 (for instance, too many
                    ' digits), the keystroke is ignored and the text stays as it was.
                    e.Handled = True
                    Return
                End Try

                CType(sender, TextBox).Text = Format(actualValue, "###,##0.00")

                CType(sender, TextBox).SelectionStart = CType(sender, TextBox).Text.Length + 1
                e.Handled = True
            ' Any character not handled above is swallowed, and the caret is put back at the end.
            Case Else
                CType(sender, TextBox).SelectionStart = CType(sender, TextBox).Text.Length + 1
                e.Handled = True
        End Select

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    'Ler arquivo de valores (string), onde valores da aposta por volante, separado por hifens (-)
    Public Function LerCriarValorAposta() As Boolean
        ' Reads the first line of valoresQuina.txt. It keeps that line only if it splits into
        ' exactly 11 parts. Otherwise it rewrites the file with the current strValores field.
        Dim dirAppPath As String = Application.StartupPath
        dirAppPath &= "\valoresQuina.txt"

        Dim infoAtributos As FileInfo
        Dim criarArquivo As Boolean
        infoAtributos = New FileInfo(dirAppPath)

        If (infoAtributos.Exists) Then
            If (infoAtributos.Exists) Then
                Dim strValores As String
                Dim arquivoValores As StreamReader

                Try
                    arquivoValores = New StreamReader(dirAppPath, System.Text.Encoding.Default, False)

                    Try
                        strValores = arquivoValores.ReadLine()
                        arrValores = Split(strValores, "-", , CompareMethod.Binary)

                        ' Any count other than 11 would make the box assignments below index past
                        ' the array or leave boxes stale, so the file is rebuilt instead.
                        If arrValores.Length = 11 Then
                            Me.strValores = strValores
                        Else
                            criarArquivo = True
                        End If
                    Catch ex As Exception
                        criarArquivo = True
                    Finally
                        arquivoValores.Close()
                    End Try
                Catch ex As Exception
                    criarArquivo = True
                End Try
            End If
        End If

        ' FileMode.Create truncates an existing file, so a malformed line is fully replaced by the
        ' field value.
        If Not infoAtributos.Exists Or criarArquivo Then
            Dim fsArquivo As IO.FileStream = New IO.FileStream(dirAppPath, FileMode.Create, FileAccess.Write)
            Dim writer As StreamWriter = New StreamWriter(fsArquivo)

            Try
                writer.WriteLine(strValores) 'registro único -valores
            Catch ex As Exception
                MsgBox("Arquivo com os valores das apostas por volante, não pode ser criado!" & vbCrLf & _
                        "O sistema retornou: " & ex.Message, MsgBoxStyle.Information, "Erro ao criar valores...")
                Return False
            Finally
                'Fecha o StreamWriter.
                writer.Close()
            End Try
        End If

        ' This strValores is the field, because the local one ends with its If block. It holds
        ' either the valid file line or the default, so the array is re-split from a known 11-part
        ' string.
        arrValores = Split(strValores, "-", , CompareMethod.Binary)

        txt5.Text = arrValores(0)
        txt6.Text = arrValores(1)
        txt7.Text = arrValores(2)
        txt8.Text = arrValores(3)
        txt9.Text = arrValores(4)
        txt10.Text = arrValores(5)
        txt11.Text = arrValores(6)
        txt12.Text = arrValores(7)
        txt13.Text = arrValores(8)
        txt14.Text = arrValores(9)
        txt15.Text = arrValores(10)

        btnSalvar.Enabled = False
        Return True
    End Function

    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        Dim mirror As String = String.Empty

        Dim aux5 As Single = 0.0
        ' TryParse leaves aux5 at 0 on failure, so unparsable text falls into the rejection branch
        ' just like zero or negative input.
        Single.TryParse(txt5.Text, aux5)

        If aux5 <= 0 Then
            btnSalvar.Enabled = False
            txt5.Focus()
            txt5.SelectAll()
        Else
            mirror = Format(aux5, "#0.00")
            txt5.Text = mirror

            ' Each multiplier is the number of 5-number subsets in a bet of n numbers: 6 = C(6,5),
            ' 21 = C(7,5), up to 3003 = C(15,5). For example, a base of 2,00 gives 6.006,00 for
            ' txt15.
            Dim total5a = aux5 * 6
            Dim total5b = aux5 * 21
            Dim total5c = aux5 * 56
            Dim total5d = aux5 * 126

            Dim total10a = aux5 * 252
            Dim total10b = aux5 * 462
            Dim total10c = aux5 * 792
            Dim total10d = aux5 * 1287
            Dim total10e = aux5 * 2002
            Dim total10f = aux5 * 3003

            ' The base plus 4 and 6 derived totals make the 11 fields the loader requires. Only
            ' the base is formatted without a thousands separator.
            Me.strValores = mirror & "-" & Format(total5a, "#,##0.00") & "-" & Format(total5b, "#,##0.00") & "-" & Format(total5c, "#,##0.00") & "-" & Format(total5d, "#,##0.00") & _
                "-" & Format(total10a, "#,##0.00") & "-" & Format(total10b, "#,##0.00") & "-" & Format(total10c, "#,##0.00") & "-" & Format(total10d, "#,##0.00") & "-" & Format(total10e, "#,##0.00") & "-" & Format(total10f, "#,##0.00")

            Dim dirAppPath As String
            dirAppPath = Application.StartupPath
            dirAppPath &= "\valoresQuina.txt"

            Dim fsArquivo As IO.FileStream = Nothing
            Dim writer As StreamWriter = Nothing

            Try
                fsArquivo = New IO.FileStream(dirAppPath, FileMode.Create, FileAccess.Write)
                writer = New StreamWriter(fsArquivo)
                writer.WriteLine(strValores) 'registro único -valores
            Catch ex As Exception
                MsgBox("Valores das apostas da Quina não foram atualizados! O sistema retornou: " & ex.Message, MsgBoxStyle.Information, "Erro...")
                Return
            Finally
                'Fecha o StreamWriter.
                If writer IsNot Nothing Then
                    writer.Close()
                ElseIf fsArquivo IsNot Nothing Then
                    fsArquivo.Close()
                End If
            End Try

            ' Updating the module array lets other code that reads ModuleQuina.arrValores see the
            ' new prices without reloading the file.
            ModuleQuina.arrValores = Split(strValores, "-", , CompareMethod.Binary)

            txt5.Text = ModuleQuina.arrValores(0)
            txt6.Text = ModuleQuina.arrValores(1)
            txt7.Text = ModuleQuina.arrValores(2)
            txt8.Text = ModuleQuina.arrValores(3)
            txt9.Text = ModuleQuina.arrValores(4)
            txt10.Text = ModuleQuina.arrValores(5)
            txt11.Text = ModuleQuina.arrValores(6)
            txt12.Text = ModuleQuina.arrValores(7)
            txt13.Text = ModuleQuina.arrValores(8)
            txt14.Text = ModuleQuina.arrValores(9)
            txt15.Text = ModuleQuina.arrValores(10)

            ' Must come after the txt5 assignment, whose TextChanged event would otherwise leave
            ' Save enabled.
            btnSalvar.Enabled = False

            MsgBox("Valores atualizados.", MsgBoxStyle.Information, "Salvar valores...")
            btnCancelar.Focus()
        End If
    End Sub

    Private Sub btnSalvar_Click_OLD(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mirror As String = String.Empty
        Dim valor As Single
        Dim resposta As MsgBoxResult

        Try
            valor = Single.Parse(txt5.Text)

            ' Asks for confirmation only when the new base is lower than the value captured at
            ' load. Cancel aborts before anything is written.
            If valor < valorAnterior Then
                resposta = MsgBox("Valor da aposta simples menor que o anterior." & vbCrLf & _
                                         "Confirma novo valor?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Valor menor...")
                If resposta = MsgBoxResult.Cancel Then Return
            End If

            mirror = Format(valor, "###,##0.00")
        Catch ex As Exception
            MsgBox("Corrija entrada, por favor.", MsgBoxStyle.Information, "Corrigir entrada...")
            Return
        End Try

        Dim valida As Boolean = True

        txt5.Text = mirror

        Dim total4 As Single = valor * 4

        Dim total10 As Single = valor * 10

        ' Builds a line of only three fields: the base, the base times 4 and the base times 10.
        strValores = mirror & "-" & Format(total4, "#,##0.00") & "-" & Format(total10, "#,##0.00")

        Dim dirAppPath As String
        dirAppPath = Application.StartupPath

        dirAppPath &= "\valoresQuina.txt"

        Dim fsArquivo As IO.FileStream = New IO.FileStream(dirAppPath, FileMode.Create, FileAccess.Write)
        Dim writer As StreamWriter = New StreamWriter(fsArquivo)

        Try
            writer.WriteLine(strValores) 'registro único -valores
        Catch ex As Exception
            MsgBox("Arquivo com os valores das apostas por volante, não foi atualizado!" & vbCrLf & _
                     "O sistema retornou: " & ex.Message, MsgBoxStyle.Information, "Erro...")

            Return
        Finally
            'Fecha o StreamWriter.
            writer.Close()
        End Try

        MsgBox("Valores atualizados.", MsgBoxStyle.Information, "Salvar valores...")
        Me.Close()
    End Sub

    Private Sub txt5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt5.TextChanged
        ' Every change to txt5 enables Save, including assignments made by code, which is why the
        ' callers disable it again afterwards.
        btnSalvar.Enabled = True
    End Sub
End Class

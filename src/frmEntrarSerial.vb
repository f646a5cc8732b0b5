''' <summary>
''' Checks a typed serial against this installation's number. On success it writes the serial,
''' hex-encoded, together with that number to author.dll beside the exe and marks the licence valid.
''' On any failure it puts the previous serial back.
''' </summary>
Public Class frmEntrarSerial

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim strSerialAnterior As String = strNumeroSerial
        ' VerificarQuthorDll can reset the click count, so the count is saved first and restored
        ' right after the call.
        Dim strCliques As String = strCliqueCalcularJogos
        Dim blnValido As Boolean = False
        VerificarQuthorDll()
        strCliqueCalcularJogos = strCliques
        strNumeroSerial = Trim(txtSerial.Text)
        Try
            blnValido = ValidaKeyME_QuinaMax()
        Catch ex As Exception
            blnValido = False
        End Try
        If Not blnValido Then
            strNumeroSerial = strSerialAnterior
            MsgBox(MsgSerialInvalido, MsgBoxStyle.Information, MsgSerialInvalidoTitulo)
            Exit Sub
        End If

        Dim strResult As String = String.Empty
        For intIndex As Integer = 1 To Len(strNumeroSerial)
            ' Each character becomes its character code in hex; for example, "QM" gives "514D".
            strResult &= Hex(Asc(Mid(strNumeroSerial, intIndex, 1)))
        Next
        Try
            System.IO.File.WriteAllLines(Application.StartupPath & "\author.dll", New String() {strResult, strNumeroInstalacaoQuthor})
        Catch ex As Exception
            strNumeroSerial = strSerialAnterior
            MsgBox(MsgSerial & "O sistema retornou: " & ex.Message, MsgBoxStyle.Information, "Erro...")
            Exit Sub
        End Try
        strNumeroInstalacaoAuthor = strNumeroInstalacaoQuthor
        serialValido = True
        Close()
    End Sub

End Class

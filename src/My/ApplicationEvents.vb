Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Does the suite launcher's part when QuinaMax.exe is started without its arguments: checks
        ''' the licence, reads the click count and starts this exe again with both on its command line.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            If e.CommandLine.Count >= 2 AndAlso (e.CommandLine(0) = "srmnvalido" OrElse e.CommandLine(0) = "srmnnotvalido") Then Exit Sub

            Dim blnValido As Boolean = False
            Dim validoQUth As Boolean = VerificarQuthorDll()
            Dim validoAuth As Boolean = VerificarAuthorDll()
            Try
                If validoQUth And validoAuth Then blnValido = ValidaKeyME_QuinaMax()
            Catch ex As Exception
                blnValido = False
            End Try

            If Not System.IO.File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\ntuthor.dll") Then
                WriteNTUthorDll(strNumeroInstalacaoQuthor, "0")
            End If
            ReadNTUthorDll()

            Process.Start(System.Windows.Forms.Application.ExecutablePath, If(blnValido, "srmnvalido ", "srmnnotvalido ") & strCliqueCalcularJogos)
            e.Cancel = True
        End Sub

    End Class

End Namespace

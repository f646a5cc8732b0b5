''' <summary>
''' The rules the licence and the trial rest on (ModuleQuina, frmEntrarSerial, the start). No test
''' makes or stores a valid key.
''' </summary>
Public Class LicencaTests

    <Fact>
    Sub VerificarCriaQuthorEAuthorNumaContaNova()
        File.Delete(Path.Combine(PastaDados, "quthor.dll"))
        File.Delete(Path.Combine(PastaApp, "author.dll"))

        Assert.True(VerificarQuthorDll())
        Assert.True(VerificarAuthorDll())

        Assert.Matches("^\d{6}$", strNumeroInstalacaoQuthor)
        Assert.Equal("0", strCliqueCalcularJogos)
        Dim author = File.ReadAllLines(Path.Combine(PastaApp, "author.dll"))
        Assert.Equal(strNumeroInstalacaoQuthor, author(1))
        Assert.Equal(strSerialStandard, strNumeroSerial)
        ' A second check reads back the same installation number instead of making a new one.
        Dim numero = strNumeroInstalacaoQuthor
        Assert.True(VerificarQuthorDll())
        Assert.Equal(numero, strNumeroInstalacaoQuthor)
    End Sub

    <Fact>
    Sub NTUthorDevolveOQueFoiGravado()
        Assert.True(WriteNTUthorDll("654321", "17"))
        strNumeroInstalacaoQuthor = ""
        strCliqueCalcularJogos = ""
        Assert.True(ReadNTUthorDll())
        Assert.Equal("654321", strNumeroInstalacaoQuthor)
        Assert.Equal("17", strCliqueCalcularJogos)
    End Sub

    <Fact>
    Sub EntrarSerialRecusaSerialErradoSemGravar()
        VerificarQuthorDll()
        VerificarAuthorDll()
        Dim arquivo = Path.Combine(PastaApp, "author.dll")
        Dim antes = File.ReadAllBytes(arquivo)
        ' Wrong prefix; "QM" with a value one past the constant (1 Mod the installation number is not
        ' 0); "QM" followed by text that is not hex, which makes ValidaKeyME_QuinaMax throw.
        For Each serial In {"MM73726D6F", "QM73726D6F", "QMXYZ"}
            serialValido = False
            Using f As New frmEntrarSerial()
                f.Show()
                f.txtSerial.Text = serial
                Dim textos = ComMensagens(Sub() f.btnOk.PerformClick())
                Assert.Equal(1, textos.Count)
                Assert.Contains("Serial de ativação parece corrompido", textos(0))
            End Using
            Assert.False(serialValido)
            Assert.Equal(antes, File.ReadAllBytes(arquivo))
        Next
    End Sub

End Class

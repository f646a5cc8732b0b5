''' <summary>
''' Shows the draw number and date of the latest result when the form loads, and opens other forms
''' and links from its buttons. Loading first calls LerArquivoResultados and then
''' OrganizarResultados, and stops at the first that returns False. It then parses the first and
''' last entries of the shared arrResultado array. The analysis handlers reset the shared
''' arrNumModelo and arrNumClones arrays before building a frmChart.
''' </summary>
Public Class frmEstatInicial

    Private Sub frmEstatInicial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ultDiaSorteio As String
        Dim ultSorteio As Integer

        Dim ultDiaSorteio1 As String
        Dim ultSorteio1 As Integer

        Dim sResultado As String

        'carregar o arquivo de dados
        Dim resultado As Boolean = LerArquivoResultados()
        ' If either step fails, the form still opens but the labels keep their designer text.
        If resultado = False Then
            Return
        End If

        resultado = OrganizarResultados()
        If resultado = False Then
            Return
        End If


        sResultado = ""

        ' Pass 0 reads the first entry and pass 1 reads the last. Only the last entry's values
        ' reach the labels.
        For n As Integer = 0 To 1
            If n = 0 Then
                sResultado = arrResultado.GetValue(0)
            Else
                sResultado = arrResultado.GetValue(arrResultado.Length - 1)

            End If

            'apanha o nº do sorteio
            Dim sNumSorteio As String = String.Empty
            Dim sDataSorteio As String = String.Empty

            Dim i As Integer = 0

            Dim k1 As Integer = 0

            ' The draw number is the run of up to four leading non-blank characters, and a blank
            ' ends it. For "123 ...", the number is "123" and k1 = 3. The date is then the 10
            ' characters starting at k1 + 19, which is positions 22 to 31 here.
            For k As Integer = 0 To 3
                Dim caso As String

                caso = Trim(sResultado.Substring(k1, 1))
                If caso = "" Then
                    Exit For
                Else
                    sNumSorteio = sNumSorteio & caso
                    k1 = k1 + 1
                End If

            Next

            'apanha a Data do sorteio
            sDataSorteio = sResultado.Substring(k1 + 19, 10)

            If n = 0 Then

                ' The number text is converted implicitly to Integer here.
                ultSorteio1 = sNumSorteio
                ultDiaSorteio1 = sDataSorteio

            Else

                ultSorteio = sNumSorteio
                ultDiaSorteio = sDataSorteio

            End If
        Next

        lblSorteio.Text = Convert.ToString(ultSorteio)
        lblDiaSorteio.Text = ultDiaSorteio

    End Sub


    Private Sub btnResultado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResultado.Click

    End Sub


    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim sTarget As String = LinkLabel1.Text
        ' Process.Start opens the link text with the system's default handler.
        System.Diagnostics.Process.Start(sTarget)
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim sTarget As String = LinkLabel2.Text
        System.Diagnostics.Process.Start(sTarget)
    End Sub


    Private Sub btnEstatistica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEstatistica.Click
        Dim LinhaCount As Integer
        ' This form closes before the statistics form is restored or shown.
        Me.Close()


        ' A minimized statistics form is only restored to Normal. Otherwise it is shown.
        If frmEstatisticas.WindowState = FormWindowState.Minimized Then

            frmEstatisticas.WindowState = FormWindowState.Normal


        Else

            frmEstatisticas.Show()

        End If

    End Sub

    Private Sub btnAnalise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalise.Click
        Dim frmChart1 As frmChart

        ' All 60 slots are reset: the model count to 5 and the clone count to 0.
        For i As Integer = 0 To 60 - 1
            arrNumModelo.SetValue(5, i)
            arrNumClones.SetValue(0, i)
        Next

        Dim iTotReg As Integer = arrNumModelo(0)
        Dim iTotRegDez As Integer

        frmChart1 = New frmChart

        frmChart1.ObterPerformance("01")

        ' This form closes before the chart opens modally.
        Me.Close()
        frmChart1.ShowDialog()

    End Sub

    Private Sub btnPrognostico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This has no Handles clause. Unlike btnAnalise_Click, it leaves this form open while the
    ''' chart dialog shows.
    ''' </summary>
    Private Sub btnAnalisePro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmChartPro1 As frmChart
        For i As Integer = 0 To 60 - 1
            arrNumModelo.SetValue(5, i)
            arrNumClones.SetValue(0, i)
        Next

        Dim iTotReg As Integer = arrNumModelo(0)
        Dim iTotRegDez As Integer

        frmChartPro1 = New frmChart
        frmChartPro1.ObterPerformance("01")

        frmChartPro1.ShowDialog()
    End Sub
End Class

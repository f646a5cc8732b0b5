''' <summary>
''' Shows a looping progress bar driven by timerB, sharing the fimBar, fimTrabalho and totalJogos
''' flags. Loading clears fimBar and starts the timer. Each tick closes the form once fimTrabalho is
''' set, shows totalJogos, and steps pB with errors ignored. Every tenth tick resets pB. The button
''' sets fimBar and closes.
''' </summary>
Public Class frmBar
    Dim intB As Integer

    Private Sub btnB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnB.Click
        fimBar = True
        Close()
    End Sub

    Private Sub frmBar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTotalJogos.Text = ""
        fimBar = False
        timerB.Start()
    End Sub

    Private Sub timerB_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerB.Tick
        If fimTrabalho Then Close()

        Try
            lblTotalJogos.Text = totalJogos
            pB.PerformStep()
        Catch ex As Exception
        End Try
       
        intB = intB + 1
        If intB = 10 Then
            intB = 0
            pB.Value = 0
        End If
    End Sub
End Class

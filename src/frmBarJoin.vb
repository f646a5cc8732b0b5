''' <summary>
''' Shows a live count of totalJogos beside a progress bar that steps on every timer tick, wrapping
''' back to zero every ten ticks. The window closes itself when fimTrabalho becomes true, and the
''' cancel button sets fimBar before closing.
''' </summary>
Public Class frmBarJoin

    ''' <summary>
    ''' Ticks since the bar was last reset to zero.
    ''' </summary>
    Private intB As Integer

    Private Sub btnB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        fimBar = True
        Me.Close()
    End Sub


    Private Sub frmBarJoin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTotalJogos.Text = ""
        fimBar = False
        timerB.Start()
    End Sub

    Private Sub timerB_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerB.Tick
        ' Close does not leave the handler, so the rest of this tick still runs.
        If fimTrabalho Then Close()
        pB.Step = 20

        Try
            lblTotalJogos.Text = CStr(totalJogos)
            pB.PerformStep()
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical)
        End Try

        intB = intB + 1
        If intB >= 10 Then
            intB = 0
            pB.Value = 0
        End If

    End Sub
End Class

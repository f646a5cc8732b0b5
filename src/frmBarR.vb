''' <summary>
''' A progress window that polls shared counters on each timer tick to advance its bar and show hit
''' counts, and closes when the shared fimTrabalho flag is set; cancelling sets fimBar before
''' closing.
''' </summary>
Public Class frmBarR

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        fimBar = True
        Me.Close()
    End Sub

    Private Sub frmBarR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblSena.Text = ""
        lblQuina.Text = ""
        lblQuadra.Text = ""
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Close does not exit this handler, so the bar and labels are still updated once on the
        ' closing tick.
        If fimTrabalho Then Close()
        pBarR.Value = intCountCardTemp
        ' MatchQuinaQuina counts 5, 4 and 3 hits; the labels sit beside Quina, Quadra and Terno.
        lblSena.Text = intQuina
        lblQuina.Text = intQuadra
        lblQuadra.Text = intTerno
    End Sub
End Class

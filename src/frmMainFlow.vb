' Partial form class that declares its controls as WithEvents fields, refreshes the result grid on
' activation when processoResultado is True, and rearranges its panels proportionally when
' resized. The activation handler clears the flag before calling UpdateDGVresultado, so one raised
' flag produces one refresh. The resize handler acts only when the primary monitor is wider than
' 1024 pixels. It scales the criteria group boxes from pnlCriterio's size, stacks them top to
' bottom, centres the number panel in pnlVolante, and splits pnlJC between the game list and the
' comparison panel.
Partial Public Class frmMainFlow
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtFixa1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSelecione As System.Windows.Forms.Label
    Friend WithEvents btnCriterio As System.Windows.Forms.Button
    Friend WithEvents groupC As System.Windows.Forms.GroupBox
    Friend WithEvents rdDuasDuas As System.Windows.Forms.RadioButton
    Friend WithEvents rdUmaUma As System.Windows.Forms.RadioButton
    Friend WithEvents rdTodas As System.Windows.Forms.RadioButton
    Friend WithEvents rdUmaDuas As System.Windows.Forms.RadioButton
    Friend WithEvents rdDuasUma As System.Windows.Forms.RadioButton
    Friend WithEvents groupB As System.Windows.Forms.GroupBox
    Friend WithEvents rdSem As System.Windows.Forms.RadioButton
    Friend WithEvents rdQuadra As System.Windows.Forms.RadioButton
    Friend WithEvents rdQuina As System.Windows.Forms.RadioButton
    Friend WithEvents pnlJC As System.Windows.Forms.Panel
    Friend WithEvents pnlJogo As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents lstJogosCalculados As System.Windows.Forms.ListBox
    Friend WithEvents pnlComparar As System.Windows.Forms.Panel
    Friend WithEvents dvwAcerto As System.Windows.Forms.DataGridView
    Friend WithEvents txtAcerto As System.Windows.Forms.TextBox
    Friend WithEvents rdAterno As System.Windows.Forms.RadioButton
    Friend WithEvents btnCompara As System.Windows.Forms.Button
    Friend WithEvents rdAquadra As System.Windows.Forms.RadioButton
    Friend WithEvents rdAQuina As System.Windows.Forms.RadioButton
    Friend WithEvents lblQuadra As System.Windows.Forms.Label
    Friend WithEvents lblQuina As System.Windows.Forms.Label
    Friend WithEvents lblTerno As System.Windows.Forms.Label
    Friend WithEvents pnlResultado As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dgvResultado As System.Windows.Forms.DataGridView
    Friend WithEvents Sorteio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dezenas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents pnlSS As System.Windows.Forms.Panel
    Friend WithEvents btnCompararUmJogo As System.Windows.Forms.Button
    Friend WithEvents txtS As System.Windows.Forms.TextBox
    Friend WithEvents rtfResultado As System.Windows.Forms.RichTextBox
    Friend WithEvents lblRes As System.Windows.Forms.Label
    Friend WithEvents tstAtualizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAtualizar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Process1 As System.Diagnostics.Process
    Friend WithEvents tstAbrirJogo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chkTudo As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Activations while processoResultado is False do nothing.
    ''' </summary>
    Private Sub frmMain_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated

        If processoResultado = True Then
            ' The flag is cleared before the refresh, so a second activation does not repeat the
            ' update.
            processoResultado = False

            UpdateDGVresultado()
        End If
    End Sub

    Private Sub frmMainFlow_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize

        Dim larg As Double
        Dim alt As Double
        larg = System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Width
        alt = System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Height

        ' The test uses the primary monitor's width, not the form's. At 1024 pixels or less the
        ' whole method returns early, so the designer layout and fonts stay as they are.
        If larg <= 1024 Then Exit Sub

        lblSelecione.Font = New Font(lblSelecione.Font.FontFamily, 12, FontStyle.Bold)

        ' VB's / divides as Double, and Convert.ToInt32 rounds to nearest with ties to even. With
        ' pnlCriterio 912 wide, groupB gets 912 * 155 / 456 = 310.
        groupB.Width = Convert.ToInt32(pnlCriterio.Width * 155 / 456)
        groupB.Height = Convert.ToInt32((pnlCriterio.Height * 97) / 312)
        groupB.Font = New Font(groupB.Font.FontFamily, 12)
        groupB.Top = Convert.ToInt32((pnlCriterio.Height * 48) / 312)

        ' The three radio buttons sit at quarters of the group height. A height of 100 gives tops
        ' 25, 50 and 75.
        rdSem.Top = Convert.ToInt32((groupB.Height * 1) / 4)
        rdQuina.Top = Convert.ToInt32((groupB.Height * 2) / 4)
        rdQuadra.Top = Convert.ToInt32((groupB.Height * 3) / 4)

        groupC.Width = Convert.ToInt32(pnlCriterio.Width * 280 / 456)
        groupC.Height = Convert.ToInt32((pnlCriterio.Height * 148) / 312)
        groupC.Font = New Font(groupC.Font.FontFamily, 12)
        ' groupB's new width must be set before this line, because groupC is placed 10 pixels to
        ' the right of it.
        groupC.Left = groupB.Left + groupB.Width + 10
        groupC.Top = Convert.ToInt32((pnlCriterio.Height * 58) / 312)

        ' The five radio buttons sit at sixths of the group height. A height of 150 gives tops 25,
        ' 50, 75, 100 and 125.
        rdTodas.Top = Convert.ToInt32((groupC.Height * 1) / 6)
        rdUmaUma.Top = Convert.ToInt32((groupC.Height * 2) / 6)
        rdDuasUma.Top = Convert.ToInt32((groupC.Height * 3) / 6)
        rdUmaDuas.Top = Convert.ToInt32((groupC.Height * 4) / 6)
        rdDuasDuas.Top = Convert.ToInt32((groupC.Height * 5) / 6)

        groupD.Width = Convert.ToInt32((pnlCriterio.Width * 155) / 456)
        groupD.Height = Convert.ToInt32((pnlCriterio.Height * 51) / 312)
        txtFixa1.Font = New Font(groupD.Font.FontFamily, 12)
        txtFixa2.Font = New Font(groupD.Font.FontFamily, 12)
        ' groupD sits 15 pixels below groupB, so groupB's Top and Height must already be final.
        groupD.Top = groupB.Top + groupB.Height + 15

        txtFixa1.Top = Convert.ToInt32(groupD.Height / 3)
        txtFixa2.Top = txtFixa1.Top

        groupO.Width = Convert.ToInt32((pnlCriterio.Width * 441) / 456)
        groupO.Height = Convert.ToInt32((pnlCriterio.Height * 63) / 312)
        groupO.Font = New Font(groupO.Font.FontFamily, 12)
        chkProporcao.Font = New Font(groupO.Font.FontFamily, 12)
        ' The same chaining places groupO 15 pixels below groupD.
        groupO.Top = groupD.Top + groupD.Height + 15
        ' This centres the checkbox vertically. It uses the checkbox height as it stands after its
        ' font was set just above.
        chkProporcao.Top = Convert.ToInt32(groupO.Height / 2 - chkProporcao.Height / 2)

        txtModelo.Font = New Font(txtModelo.Font.FontFamily, 14)
        txtModelo.Width = 30
        txtModelo.Height = 30
        ' pnlN is sized as an 11 by 9 block of 30-pixel cells, giving 330 by 270.
        pnlN.Width = txtModelo.Width * 11
        pnlN.Height = txtModelo.Height * 9
        If pnlVolante.Height > pnlN.Height + pnlBtn.Height Then
            ' This centres pnlN and pnlBtn together vertically. A pnlVolante 600 high, with pnlBtn
            ' 60 high, gives 300 - (135 + 30) = 135. pnlBtn goes under pnlInfo, not under pnlN.
            pnlN.Top = Convert.ToInt32(pnlVolante.Height / 2 - (pnlN.Height / 2 + pnlBtn.Height / 2))
            pnlInfo.Top = pnlN.Top
            pnlBtn.Top = pnlInfo.Top + pnlInfo.Height
        Else
            pnlN.Top = 0
            pnlInfo.Top = pnlN.Top
            pnlBtn.Top = pnlInfo.Top + pnlInfo.Height
        End If
        Dim leftInfo As Integer
        ' pnlInfo, a 20-pixel gap and pnlN are centred as one row. A pnlVolante 800 wide with
        ' pnlInfo 200 wide gives a left of (800 - 550) / 2 = 125 and pnlN.Left = 345. If the row
        ' does not fit, it starts at 0 with a 10-pixel gap.
        If pnlVolante.Width > pnlN.Width + pnlInfo.Width + 20 Then
            leftInfo = Convert.ToInt32((pnlVolante.Width - (pnlN.Width + pnlInfo.Width + 20)) / 2)
            pnlInfo.Left = leftInfo
            pnlN.Left = pnlInfo.Left + pnlInfo.Width + 20
            pnlBtn.Left = pnlInfo.Left
        Else
            pnlInfo.Left = 0
            pnlN.Left = pnlInfo.Left + pnlInfo.Width + 10
            pnlBtn.Left = pnlInfo.Left
        End If

        RedimGridResultado()

        dgvResultado.Font = New Font(dgvResultado.Font.FontFamily, 12)

        ' pnlJogo stretches from its own top to the bottom of pnlJC and takes 40% of pnlJC's
        ' width.
        pnlJogo.Height = pnlJC.Height - pnlJogo.Top
        pnlJogo.Width = Convert.ToInt32(pnlJC.Width * 0.4)
        lstJogosCalculados.Height = pnlJogo.Height - lstJogosCalculados.Top
        lstJogosCalculados.Width = pnlJogo.Width - 20
        lstJogosCalculados.Left = 10
        lstJogosCalculados.Font = New Font(lstJogosCalculados.Font.FontFamily, 12)
        ' With pnlJC 1000 wide and pnlJogo at left 0, pnlComparar starts at 410 and is 580 wide,
        ' leaving a 10-pixel right margin.
        pnlComparar.Left = pnlJogo.Left + pnlJogo.Width + 10
        pnlComparar.Width = pnlJC.Width - pnlComparar.Left - 10
        pnlComparar.Height = pnlJC.Height - pnlComparar.Top
        dvwAcerto.Width = pnlComparar.Width - 20
        dvwAcerto.Left = 10

        ' RedimGridAcerto runs only after dvwAcerto has its new width and left.
        RedimGridAcerto()

        dvwAcerto.Font = New Font(dvwAcerto.Font.FontFamily, 12)

    End Sub

End Class
